Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSorten"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsSorten
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' dsSorten holds two tables: tblHieb, with one row per IDHieb, and tblSorten, which can hold
    ''' any number of rows for the same IDHieb. No DataRelation or foreign-key constraint links the
    ''' two tables. A tblSorten row can therefore name an IDHieb that has no tblHieb row, and
    ''' deleting a tblHieb row leaves its tblSorten rows in place. The two table fields cache
    ''' entries of Tables. Only InitVars refreshes them.
    ''' </summary>
    Private tabletblHieb As tblHiebDataTable
    
    ''' <summary>
    ''' Like tabletblHieb, this field is set in two places only: InitClass creates the table and
    ''' stores it here, and InitVars re-reads it by name from Tables. The tblSorten property hands
    ''' out this reference directly. Code that replaces the tblSorten table in Tables must therefore
    ''' call InitVars before it relies on the property again.
    ''' </summary>
    Private tabletblSorten As tblSortenDataTable
    
    ''' <summary>
    ''' The field defaults to IncludeSchema, and InitClass sets the same value again.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' This builds the fixed schema: both typed tables, their columns, and the key on
    ''' tblHieb.IDHieb. BeginInit and EndInit bracket InitClass so the setup runs as one
    ''' initialisation. The collection handlers are attached after InitClass, so adding the two
    ''' tables there does not reach SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        ' The base DataSet constructor runs first and leaves an empty dataset with a default name.
        ' InitClass below replaces the name, namespace and settings and adds both typed tables.
        MyBase.New
        ' No Try surrounds the block that follows. If InitClass throws, EndInit is not reached and
        ' the exception leaves the constructor unhandled.
        Me.BeginInit
        ' InitClass stores both table references while it creates the tables. No InitVars call is
        ' needed here for tblHieb and tblSorten to return the new tables.
        Me.InitClass
        ' One delegate serves both collections. SchemaChanged only looks at e.Action, so a removed
        ' table and a removed relation are handled the same way.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' The handler is attached after InitClass has added tblHieb and tblSorten, so those two
        ' additions never reach SchemaChanged. Only changes made to Tables after construction do.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Relations is empty at this point because InitClass defines no relation. If a caller adds
        ' a relation and later removes it, this handler still runs a full InitVars, which re-reads
        ' both table fields.
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the initialisation opened by BeginInit. The dataset counts as initialised
        ' only after this line.
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' This is the deserialization constructor. It handles two formats. In the binary format, the
    ''' base constructor has already rebuilt tables and rows. In the XML format, the schema and the
    ''' data arrive as strings in the SerializationInfo. The trailing False tells the base
    ''' constructor not to build the schema itself, so for XML this constructor must build it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Both serialized formats pass through this call. The base constructor inspects info to
        ' tell binary from XML, and the IsBinarySerialized check below makes the same distinction
        ' to pick the remaining steps.
        MyBase.New(info, context, false)
        ' In the binary case, the base constructor restored the typed tables through their own
        ' serialization constructors, and those constructors already bind their column fields.
        ' InitVars(False) therefore only picks up the two table references and skips the per-table
        ' InitVars. The early Return skips GetSerializationData because the base constructor has
        ' already read the rows.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' After this call, each table field points at its restored table if the stream held a
            ' table of that name. A table missing from the stream leaves its field Nothing, and
            ' the matching typed property returns Nothing.
            Me.InitVars(false)
            ' The handlers are attached only now, after the tables are restored and the fields
            ' bound. The restoration itself therefore caused no SchemaChanged calls.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here also skips the IncludeSchema and ExcludeSchema handling below, which
            ' only applies to the XML format. It skips the handler attachment at the end of the
            ' constructor too, which was done just above.
            Return
        End If
        ' The schema is stored under the key "XmlSchema" as a string. It is read before the mode
        ' check because both branches below need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the sender's schema is used as given. A plain DataSet parses it.
        ' Then empty typed tables are created under the same names, and Merge copies the parsed
        ' columns, constraints and any further tables into this instance. The typed tables must be
        ' added before Merge. Otherwise Merge would find no table of that name and add a plain
        ' DataTable, and the CType in InitVars would then throw InvalidCastException.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' This plain DataSet is a scratch object. It only parses the incoming schema, its
            ' tables serve as templates for the typed tables and as the source for Merge, and it
            ' is not stored anywhere after the constructor ends.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The parsed DataSet receives only the schema here, no rows. The rows come later
            ' through GetSerializationData.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the serialized schema lacks a table, that table is not created. InitVars then
            ' leaves its field Nothing, and the tblHieb or tblSorten property returns Nothing.
            If (Not (ds.Tables("tblHieb")) Is Nothing) Then
                ' The tblHiebDataTable constructor that takes a DataTable copies the name and
                ' table-level settings but creates no columns. Because the new table is typed,
                ' every row later created in it by Merge or GetSerializationData is a tblHiebRow.
                MyBase.Tables.Add(New tblHiebDataTable(ds.Tables("tblHieb")))
            End If
            ' The two table checks are independent. A schema that holds only tblSorten yields only
            ' a typed tblSorten, and the tblHieb field stays Nothing after InitVars.
            If (Not (ds.Tables("tblSorten")) Is Nothing) Then
                ' The typed table is added here, before Merge, so that Merge finds an existing
                ' table named tblSorten and fills it instead of adding a plain DataTable.
                MyBase.Tables.Add(New tblSortenDataTable(ds.Tables("tblSorten")))
            End If
            ' These dataset settings are copied from the parsed schema before the merge. The
            ' sender's EnforceConstraints, locale and case rules therefore apply while the merged
            ' content arrives, not the defaults set by InitClass.
            Me.DataSetName = ds.DataSetName
            ' Prefix, like DataSetName and Namespace, decides how element names are written when
            ' this dataset is serialized again. Copying it keeps the sender's XML naming through a
            ' round trip.
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            ' Locale and CaseSensitive govern string comparison in both tables, for example in
            ' Select filters and sorts on Revier or Sortiment. A table whose constructor copied
            ' its own value keeps that value instead.
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' If the sender had EnforceConstraints False, the copied False stays in effect. The
            ' rows that GetSerializationData reads afterwards are then not checked against the
            ' unique and non-null rules of the schema.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' PreserveChanges is False and MissingSchemaAction is Add. Columns and constraints
            ' that exist only in the incoming schema are added to the typed tables, which have no
            ' columns at this point.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars must follow Merge. Before the merge the typed tables have no columns, and
            ' every column field would stay Nothing.
            Me.InitVars
        Else
            ' Without the schema in the payload, the schema string is read directly into this
            ' instance instead of going through the typed-table construction above.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' The rows are read only after the schema is in place, because the data is matched to
        ' tables and columns by name.
        Me.GetSerializationData(info, context)
        ' From here on, removing a table or relation makes SchemaChanged re-run InitVars.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' From here on, removals from Tables re-run InitVars. Both constructors end with the same
        ' handler setup, so an instance behaves the same whichever way it was built.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Me.Relations is the shadowing property, which returns MyBase.Relations. The handler is
        ' therefore attached to the same collection object that the public constructor uses.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' This returns the cached field, not a lookup in Tables, so it reflects the last InitVars.
    ''' After deserializing a schema without this table it returns Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblHieb() As tblHiebDataTable
        Get
            ' Reading this property does no lookup and cannot fail. Callers that may receive a
            ' deserialized instance should test the result for Nothing rather than expect an
            ' exception.
            Return Me.tabletblHieb
        End Get
    End Property
    
    ''' <summary>
    ''' tblSorten works like tblHieb. It returns the cached field, reflects the last InitClass or
    ''' InitVars, and is Nothing when the current schema has no table named tblSorten.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSorten() As tblSortenDataTable
        Get
            Return Me.tabletblSorten
        End Get
    End Property
    
    ''' <summary>
    ''' The setter only stores the value. Serialization reads it through this property to decide
    ''' whether the schema goes along with the data.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The setter writes only _schemaSerializationMode and does not call the base setter.
            ' The value therefore exists only in this field, which is why Clone copies it to the
            ' new instance by hand.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows only changes how designers treat the property (Hidden). The returned collection is
    ''' the same as MyBase.Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadows takes effect only where the variable is typed as dsSorten. Through a
            ' variable typed as DataSet, the base property is used instead, and it returns the
            ' same collection.
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Relations is shadowed in the same way as Tables. The property only changes designer
    ''' visibility and returns the base collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' The base DataSet calls this when a typed instance needs its fixed schema built outside the
    ''' public constructor. It repeats InitClass but attaches no SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        ' InitClass assigns both table fields while it builds the tables, so tblHieb and tblSorten
        ' are usable after this method without a separate InitVars call.
        Me.InitClass
        ' EndInit closes the bracket opened at the start of the method, as in the public
        ' constructor.
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone builds a new dsSorten, clears it, and copies this schema into it without
    ''' rows. The copy's typed table and column fields still point at the cleared tables until
    ''' InitVars re-binds them. SchemaSerializationMode lives in a field of this class and is not
    ''' part of the schema, so it is copied by hand. Without that line, a clone of an ExcludeSchema
    ''' instance would serialize with IncludeSchema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast relies on the base Clone returning an instance of this runtime type. If it
        ' returned a plain DataSet, CType would throw InvalidCastException here.
        Dim cln As dsSorten = CType(MyBase.Clone,dsSorten)
        ' InitVars runs on the clone, not on Me. It re-binds the clone's table fields and, through
        ' the default True, each typed table's column fields. This dataset's own fields are left
        ' as they are.
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        ' The returned clone carries the schema and SchemaSerializationMode but no rows. Filling
        ' it is up to the caller.
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps designers from writing the Tables and Relations collections into form
    ''' code. The public constructor builds them anyway.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' The same False is returned whatever the content, so designers never persist tables, not
        ' even tables added at run time.
        Return false
    End Function
    
    ''' <summary>
    ''' Relations is kept out of designer persistence for the same reason as Tables. The constructor
    ''' recreates the collection, which InitClass leaves empty.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This runs when the dataset is read through IXmlSerializable. With IncludeSchema, the reader
    ''' holds an inline schema followed by the data. A plain DataSet reads both, and the same
    ''' sequence as in the deserialization constructor follows: add the typed tables, copy settings,
    ''' Merge, InitVars. Unlike there, Merge also moves the rows here, because ds was filled with
    ''' ReadXml rather than ReadXmlSchema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The mode is read from the incoming XML, not from this instance's SchemaSerializationMode
        ' property. An instance set to ExcludeSchema still takes the IncludeSchema branch when the
        ' reader reports that mode.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes the tables that InitClass built. Without it, adding the typed tables
            ' of the same name below would throw DuplicateNameException.
            Me.Reset
            ' This scratch DataSet receives both schema and rows. Its tables then serve as
            ' templates for the typed tables and as the source for the Merge below.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml reads the inline schema and then the data into ds. Rows whose elements do
            ' not match a table in that schema are not kept.
            ds.ReadXml(reader)
            ' After Reset this instance has no tables. If the incoming XML has no tblHieb table,
            ' none is created here, and the tblHieb property returns Nothing once InitVars has
            ' run.
            If (Not (ds.Tables("tblHieb")) Is Nothing) Then
                ' The typed copy of the parsed table is added with no columns and no rows. Both
                ' arrive through the Merge below.
                MyBase.Tables.Add(New tblHiebDataTable(ds.Tables("tblHieb")))
            End If
            ' The same check applies to tblSorten. Any other table in the incoming XML gets no
            ' typed counterpart and is added by Merge as a plain DataTable, because
            ' MissingSchemaAction is Add.
            If (Not (ds.Tables("tblSorten")) Is Nothing) Then
                MyBase.Tables.Add(New tblSortenDataTable(ds.Tables("tblSorten")))
            End If
            ' From this line on, DataSetName follows the reader rather than the name set in
            ' InitClass, so after reading foreign XML it can differ from dsSorten.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            ' Namespace is also taken from the incoming XML. The schema providers still read the
            ' namespace of a freshly built dsSorten, so this assignment does not change them.
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' This Merge copies the rows read above into the typed tables. With EnforceConstraints
            ' taken over from ds, a duplicate IDHieb in the incoming tblHieb rows makes the merge
            ' throw.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Only after this call do tblHieb, tblSorten and their column properties point at the
            ' typed tables added above and at the columns that Merge placed in them.
            Me.InitVars
        Else
            ' Without an inline schema the reader holds only data. ReadXml fits that data into the
            ' schema this instance already has. InitVars then re-binds the fields in case reading
            ' replaced any table.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' This renders the live schema of this instance as an XmlSchema object for the schema
    ''' providers. Tables or columns added at run time therefore appear in it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The whole schema is written into this memory buffer and then parsed back from the same
        ' buffer. The result is a separate XmlSchema object that reflects the current state of the
        ' dataset.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream at its end. The stream is rewound to 0 so that
        ' XmlSchema.Read starts at the first byte.
        stream.Position = 0
        ' With no validation handler, XmlSchema.Read throws XmlSchemaException on a malformed
        ' schema instead of reporting it.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' This re-binds both table fields and each table's column fields. Call it after any step that
    ''' replaces tables or columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' The parameterless form always passes True. Within this class only the binary path of the
        ' deserialization constructor uses the False form, because there each table has already
        ' bound its own columns.
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' With initTable False, only the table references are re-read. CType returns Nothing when no
    ''' table of that name exists, and the checks below skip it. It throws InvalidCastException when
    ''' the name belongs to a plain DataTable. Every table under these two names must therefore be a
    ''' typed instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The lookup is by table name. If a table is renamed away from tblHieb, it is no longer
        ' found, and the field becomes Nothing even though the table is still in the dataset.
        Me.tabletblHieb = CType(MyBase.Tables("tblHieb"),tblHiebDataTable)
        ' initTable is tested separately for each table. Both table fields are refreshed in every
        ' case, and only the column re-binding depends on the flag.
        If (initTable = true) Then
            If (Not (Me.tabletblHieb) Is Nothing) Then
                ' The table's own InitVars re-reads all 16 of its column fields by name.
                Me.tabletblHieb.InitVars
            End If
        End If
        ' tblSorten is handled independently of tblHieb. A missing tblHieb does not stop this
        ' field from being refreshed.
        Me.tabletblSorten = CType(MyBase.Tables("tblSorten"),tblSortenDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSorten) Is Nothing) Then
                ' This re-reads all 45 column fields of tblSorten by name, including the two whose
                ' column names differ in case from their field names.
                Me.tabletblSorten.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' This defines the dataset's name, namespace and two tables. The namespace is written into
    ''' every XML output and fixed in the table schema providers. XML written under one namespace
    ''' value no longer matches this schema once the value changes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        ' The name is also the root element name in written XML and matches the XmlRoot attribute
        ' on the class. XML written by this dataset is therefore read back under the same root
        ' name.
        Me.DataSetName = "dsSorten"
        Me.Prefix = ""
        ' The table schema providers build a new dsSorten only to read this value. Both the
        ' dataset schema and the fixed namespace attribute in each table type come from this line.
        Me.Namespace = "http://tempuri.org/dsSorten.xsd"
        ' With EnforceConstraints True, the primary key on tblHieb and the non-null columns of
        ' both tables are checked on every row add and change. A violation throws at the time of
        ' the change.
        Me.EnforceConstraints = true
        ' Serialized data carries its schema unless a caller sets the property to ExcludeSchema.
        ' The deserializing side then relies on its own copy of this schema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The field is assigned before Tables.Add, so the typed property is usable as soon as the
        ' table is in the collection.
        Me.tabletblHieb = New tblHiebDataTable()
        ' Adding the table sets its DataSet. From then on the table inherits this dataset's
        ' Locale, CaseSensitive and Namespace unless it has a value of its own.
        MyBase.Tables.Add(Me.tabletblHieb)
        ' tblSorten is created after tblHieb, so after the public constructor Tables holds tblHieb
        ' at index 0 and tblSorten at index 1.
        Me.tabletblSorten = New tblSortenDataTable()
        ' No constraint or relation is added between the two tables. Each table is complete as
        ' soon as its own constructor has run.
        MyBase.Tables.Add(Me.tabletblSorten)
    End Sub
    
    ''' <summary>
    ''' This keeps designers from persisting the tblHieb property. Its content comes from InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblHieb() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' tblSorten is kept out of designer persistence in the same way as tblHieb, so its content
    ''' also comes only from InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblSorten() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This runs on changes to Tables or Relations, and only removals are handled. InitVars then
    ''' sets the field of a removed table to Nothing, so the typed property cannot return a table
    ''' that no longer belongs to this dataset. A table added later under one of the two names is
    ''' not picked up until InitVars runs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Add and Refresh actions leave the cached fields untouched.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' The full InitVars runs whichever table or relation was removed. The remaining
            ' table's column fields are re-read as well, not only the field of the removed table.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' This is the schema provider named in XmlSchemaProviderAttribute on dsSorten. It returns a
    ''' complex type that accepts any element from the dataset namespace. It also makes sure the
    ''' full dataset schema is present in xs exactly once.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A complete dsSorten is built here, InitClass included, only to read its namespace and
        ' schema. It is neither returned nor stored.
        Dim ds As dsSorten = New dsSorten()
        ' The complex type is what this provider returns to the XML serializer. Its content model
        ' is the single wildcard sequence built below.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The wildcard accepts the dataset's content without listing its tables. Their actual
        ' definition is the schema added to xs below.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' With its namespace set, the wildcard matches only elements from the dataset namespace,
        ' not elements from any namespace.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        ' The sequence, which holds only the wildcard, becomes the content model of the returned
        ' type.
        type.Particle = sequence
        ' This writes and re-parses the schema of the fresh ds, so it holds exactly the tables and
        ' columns that InitClass defines.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' XmlSchemaSet accepts several schemas for one target namespace. To avoid adding an
        ' identical copy, each schema already present for this namespace is written out and
        ' compared byte for byte with this one.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 holds the written form of the schema offered here. s2 holds the written form of
            ' one existing candidate at a time.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                ' schema is declared outside the loop and reassigned for each candidate taken from
                ' xs.
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This schema is written once, outside the loop. s2 is reused for each candidate.
                dsSchema.Write(s1)
                ' Schemas(namespace) returns every schema in xs with that target namespace, which
                ' can be zero, one or several.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                ' If the namespace is present but every candidate differs, this loop ends without
                ' returning, and the schema is added after the If block.
                Do While schemas.MoveNext
                    ' The collection from Schemas(namespace) holds XmlSchema objects, so this cast
                    ' applies to each of its entries.
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) clears the previous candidate. Without it, each candidate would
                    ' be appended to the last one, and the lengths would stop matching after the
                    ' first candidate.
                    s2.SetLength(0)
                    ' Both schemas are written with the same Write overload. Equal schemas
                    ' therefore produce equal byte sequences, which the loop below compares.
                    schema.Write(s2)
                    ' Different lengths mean different schemas, so the byte comparison runs only
                    ' on equal lengths. For example, a 1,840-byte schema compared with a
                    ' 1,843-byte schema moves straight to the next candidate.
                    If (s1.Length = s2.Length) Then
                        ' After the writes, both streams are at their ends, so both are rewound
                        ' before the bytes are compared.
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop stops at the first differing byte or at the end of s1. Because
                        ' both streams have the same length, s2 cannot run out first, so ReadByte
                        ' never returns -1 on one side only.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 means every byte matched. An identical schema is
                        ' already in xs, so the type is returned without adding anything.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return
                ' from inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' This is reached when no identical schema was found, including when xs held no schema for
        ' the namespace at all.
        xs.Add(dsSchema)
        ' The same type object is returned on both paths. Only xs differs, by at most one added
        ' schema.
        Return type
    End Function
    
    ''' <summary>
    ''' This is the handler signature for the four typed row events of tblHiebDataTable. The event
    ''' argument carries the row already cast to tblHiebRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tblHiebRowChangeEventHandler(ByVal sender As Object, ByVal e As tblHiebRowChangeEvent)
    
    ''' <summary>
    ''' This is the handler signature for the four typed row events of tblSortenDataTable. Its
    ''' argument carries the row already cast to tblSortenRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tblSortenRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSortenRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblHiebDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHiebRow)
        
        ''' <summary>
        ''' This is the typed table for tblHieb. IDHieb is its primary key: unique and never DBNull
        ''' once a row is added. All other columns accept DBNull. The column fields cache entries of
        ''' Columns, are filled by InitClass or InitVars, and must be re-bound after anything that
        ''' rebuilds the columns.
        ''' </summary>
        Private columnIDHieb As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' IdHerkunft, IdFBNummer, Hieb and Variante are Integer columns. Unlike IDHieb, they
        ''' accept DBNull.
        ''' </summary>
        Private columnIdHerkunft As Global.System.Data.DataColumn
        
        Private columnIdFBNummer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Hieb is an Integer column. Its row property throws StrongTypingException when it is read
        ''' as DBNull.
        ''' </summary>
        Private columnHieb As Global.System.Data.DataColumn
        
        Private columnVariante As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Betriebsklasse, Revier, Distr, Abt, Be and Teilflaeche are String columns with no length
        ''' limit and no DBNull restriction.
        ''' </summary>
        Private columnBetriebsklasse As Global.System.Data.DataColumn
        
        Private columnRevier As Global.System.Data.DataColumn
        
        Private columnDistr As Global.System.Data.DataColumn
        
        Private columnAbt As Global.System.Data.DataColumn
        
        Private columnBe As Global.System.Data.DataColumn
        
        Private columnTeilflaeche As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Hiebsflaeche_ha holds a Single. Its row property throws on DBNull instead of returning
        ''' 0.
        ''' </summary>
        Private columnHiebsflaeche_ha As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Jahr holds a Short and is the only Short column in tblHieb.
        ''' </summary>
        Private columnJahr As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FaName and FbName are String columns and accept DBNull like the other text columns.
        ''' </summary>
        Private columnFaName As Global.System.Data.DataColumn
        
        Private columnFbName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FlagEnergieHolz holds a Boolean and accepts DBNull, so the column has three states:
        ''' True, False and DBNull.
        ''' </summary>
        Private columnFlagEnergieHolz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This builds the table with its full column set and the key. The table name is set before
        ''' InitClass so the name is in place when columns and the constraint are added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHieb"
            Me.BeginInit
            ' InitClass assigns every column field as it adds the column. No InitVars call is
            ' needed after construction for the column properties to work.
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' This constructor is used when a table comes from a serialized schema. It copies only the
        ''' table's own settings and creates no columns; those arrive later through Merge.
        ''' table.DataSet must not be Nothing, because each setting is compared against it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' The base constructor leaves this table empty. The table parameter is only read here.
            ' It is not added to this instance, and its columns are not copied.
            MyBase.New
            ' The name comes from the parsed table rather than a fixed string. Merge can therefore
            ' match this typed table to the incoming one by name later.
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where they differ from the
            ' source DataSet. A table that merely inherited them keeps inheriting from this
            ' dataset.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                ' For example, a table with CaseSensitive True inside a dataset with False gets
                ' True here. When the two values are equal, this table keeps inheriting the
                ' setting from whatever dataset it joins.
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, for example "de-DE" against "de-DE".
            ' Equal names count as the same locale.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                ' For example, a table locale named fr-FR inside a dataset with de-DE differs, so
                ' fr-FR is set on this table. Matching names leave the table inheriting its
                ' dataset's locale.
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                ' Namespace is copied only when the parsed table's namespace differs from its
                ' dataset's. Otherwise the table inherits the namespace of dsSorten.
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally because they are table-level
            ' settings that are not inherited from the dataset.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only pre-sizes the row storage. It puts no limit on how many rows
            ' the table can hold.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' This is the binary deserialization path. The base constructor restores columns and rows,
        ''' and InitVars then binds the column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor reads the table name, columns, constraints and rows from info.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column properties return the cached DataColumn objects for use in indexers, Select,
        ''' Compute and DataView filters. After InitVars they are Nothing for any column missing
        ''' from the current schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDHiebColumn() As Global.System.Data.DataColumn
            Get
                ' This is the same DataColumn object that tblHiebRow uses for IDHieb and that the
                ' primary key constraint of this table refers to.
                Return Me.columnIDHieb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IdHerkunftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdHerkunft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IdFBNummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdFBNummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HiebColumn() As Global.System.Data.DataColumn
            Get
                ' Filter strings in Select refer to the column by its name, Hieb, not through this
                ' property. The property is for APIs that take a DataColumn.
                Return Me.columnHieb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VarianteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVariante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BetriebsklasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBetriebsklasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RevierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DistrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AbtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TeilflaecheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeilflaeche
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Hiebsflaeche_haColumn() As Global.System.Data.DataColumn
            Get
                ' Hiebsflaeche_haColumn can be used with Compute. For example, two rows holding
                ' 1.5 and 2.25 make Compute("Sum(Hiebsflaeche_ha)", "") return 3.75, typed as
                ' Object.
                Return Me.columnHiebsflaeche_ha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property JahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FbNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFbName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagEnergieHolzColumn() As Global.System.Data.DataColumn
            Get
                ' In a Select filter such as "FlagEnergieHolz = True", rows that hold DBNull in
                ' this column are not returned, because DBNull does not equal True.
                Return Me.columnFlagEnergieHolz
            End Get
        End Property
        
        ''' <summary>
        ''' Count is the number of rows in Rows, including rows in Deleted state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' index is the position in Rows. Any value outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException. The cast always succeeds because NewRowFromBuilder creates
        ''' every row of this table as tblHiebRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblHiebRow
            Get
                Return CType(Me.Rows(index),tblHiebRow)
            End Get
        End Property
        
        ''' <summary>
        ''' tblHiebRowChanging and tblHiebRowChanged fire for adds, changes, commits and rollbacks
        ''' alike. Check Action in the argument to tell them apart.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowChanging As tblHiebRowChangeEventHandler
        
        ''' <summary>
        ''' tblHiebRowChanged is raised after the change is applied. tblHiebRowChanging is raised
        ''' before it, and an exception thrown by a Changing handler propagates to the code that
        ''' made the change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowChanged As tblHiebRowChangeEventHandler
        
        ''' <summary>
        ''' tblHiebRowDeleting fires while the row can still be read. In tblHiebRowDeleted the row
        ''' is already Deleted, and reading its current values throws
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowDeleting As tblHiebRowChangeEventHandler
        
        ''' <summary>
        ''' tblHiebRowDeleted follows tblHiebRowDeleting for the same row, and both carry the action
        ''' Delete.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowDeleted As tblHiebRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from NewtblHiebRow of this table and must not have been added yet.
        ''' While EnforceConstraints is on, a duplicate IDHieb throws ConstraintException and a
        ''' missing one throws NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblHiebRow(ByVal row As tblHiebRow)
            ' Rows.Add also throws ArgumentException when the row already belongs to this or
            ' another table, so the same row cannot be added twice.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' This creates and adds a row in one step. The values are assigned through ItemArray, so
        ''' their order must match the column order in InitClass. For example, swapping Hieb and
        ''' Variante there without changing columnValuesArray would store the Variante argument
        ''' under Hieb. No argument can be DBNull here; use NewtblHiebRow and the SetXNull methods
        ''' for that.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblHiebRow( _
                    ByVal IDHieb As Integer,  _
                    ByVal IdHerkunft As Integer,  _
                    ByVal IdFBNummer As Integer,  _
                    ByVal Hieb As Integer,  _
                    ByVal Variante As Integer,  _
                    ByVal Betriebsklasse As String,  _
                    ByVal Revier As String,  _
                    ByVal Distr As String,  _
                    ByVal Abt As String,  _
                    ByVal Be As String,  _
                    ByVal Teilflaeche As String,  _
                    ByVal Hiebsflaeche_ha As Single,  _
                    ByVal Jahr As Short,  _
                    ByVal FaName As String,  _
                    ByVal FbName As String,  _
                    ByVal FlagEnergieHolz As Boolean) As tblHiebRow
            ' NewRow goes through NewRowFromBuilder, so the cast to tblHiebRow holds. The new row
            ' is detached, and every value in it is DBNull.
            Dim rowtblHiebRow As tblHiebRow = CType(Me.NewRow,tblHiebRow)
            ' Each argument is boxed into the array in column order. For example, IDHieb 17 goes
            ' to position 0 as a boxed Integer and Hiebsflaeche_ha 2.5 goes to position 11 as a
            ' boxed Single, each matching its column type.
            Dim columnValuesArray() As Object = New Object() {IDHieb, IdHerkunft, IdFBNummer, Hieb, Variante, Betriebsklasse, Revier, Distr, Abt, Be, Teilflaeche, Hiebsflaeche_ha, Jahr, FaName, FbName, FlagEnergieHolz}
            ' ItemArray assigns the values position by position. An array longer than the column
            ' count would throw ArgumentException, but this array always has exactly 16 entries,
            ' one per column.
            rowtblHiebRow.ItemArray = columnValuesArray
            ' Rows.Add checks the primary key. A duplicate IDHieb throws here, after the row
            ' values were already filled, and the row stays detached.
            Me.Rows.Add(rowtblHiebRow)
            ' The returned row is the same object that is now in Rows, so later edits through it
            ' change the table directly.
            Return rowtblHiebRow
        End Function
        
        ''' <summary>
        ''' This looks a row up by its primary key and returns Nothing when no row has this IDHieb.
        ''' Rows.Find needs the primary key set in InitClass. A table rebuilt from a schema without
        ''' that key throws MissingPrimaryKeyException instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDHieb(ByVal IDHieb As Integer) As tblHiebRow
            ' The key values are passed in key column order. The key here has the single column
            ' IDHieb.
            Return CType(Me.Rows.Find(New Object() {IDHieb}),tblHiebRow)
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema, without rows, into an instance from CreateInstance.
        ''' InitVars then binds the copy's column fields, which would otherwise still refer to this
        ''' table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The cast holds because the base Clone creates the copy through CreateInstance, which
            ' returns a tblHiebDataTable.
            Dim cln As tblHiebDataTable = CType(MyBase.Clone,tblHiebDataTable)
            ' InitVars runs on the copy only. The column fields of this table stay as they are.
            cln.InitVars
            ' The copy has the same columns, key and settings as this table but no rows.
            Return cln
        End Function
        
        ''' <summary>
        ''' This lets base operations such as Clone and Copy create a tblHiebDataTable instead of a
        ''' plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblHiebDataTable()
        End Function
        
        ''' <summary>
        ''' Each column is looked up by name. A name not present leaves its field Nothing, and the
        ''' typed row properties that use that field then fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' The lookups follow the order of InitClass, but the order does not matter here
            ' because each field is found by name.
            Me.columnIDHieb = MyBase.Columns("IDHieb")
            Me.columnIdHerkunft = MyBase.Columns("IdHerkunft")
            Me.columnIdFBNummer = MyBase.Columns("IdFBNummer")
            Me.columnHieb = MyBase.Columns("Hieb")
            Me.columnVariante = MyBase.Columns("Variante")
            Me.columnBetriebsklasse = MyBase.Columns("Betriebsklasse")
            Me.columnRevier = MyBase.Columns("Revier")
            Me.columnDistr = MyBase.Columns("Distr")
            Me.columnAbt = MyBase.Columns("Abt")
            Me.columnBe = MyBase.Columns("Be")
            Me.columnTeilflaeche = MyBase.Columns("Teilflaeche")
            ' If a schema renames Hiebsflaeche_ha, this field becomes Nothing, and reading
            ' Hiebsflaeche_ha on any row then fails.
            Me.columnHiebsflaeche_ha = MyBase.Columns("Hiebsflaeche_ha")
            Me.columnJahr = MyBase.Columns("Jahr")
            Me.columnFaName = MyBase.Columns("FaName")
            Me.columnFbName = MyBase.Columns("FbName")
            ' FlagEnergieHolz is looked up last, matching its last position in InitClass.
            Me.columnFlagEnergieHolz = MyBase.Columns("FlagEnergieHolz")
        End Sub
        
        ''' <summary>
        ''' The order of the Columns.Add calls defines ItemArray order and the order of columns in
        ''' written XML. AddtblHiebRow depends on this order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' MappingType.Element writes the column as a child element of each row in XML, not as
            ' an attribute. The Nothing argument means the column has no expression and holds
            ' stored values only.
            Me.columnIDHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' Columns.Add gives IDHieb ordinal 0, the position that AddtblHiebRow fills with its
            ' IDHieb argument.
            MyBase.Columns.Add(Me.columnIDHieb)
            ' IdHerkunft gets ordinal 1. Like every column after IDHieb, it keeps the default
            ' AllowDBNull of True.
            Me.columnIdHerkunft = New Global.System.Data.DataColumn("IdHerkunft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdHerkunft)
            Me.columnIdFBNummer = New Global.System.Data.DataColumn("IdFBNummer", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdFBNummer)
            ' Hieb is an Integer at ordinal 3.
            Me.columnHieb = New Global.System.Data.DataColumn("Hieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHieb)
            Me.columnVariante = New Global.System.Data.DataColumn("Variante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariante)
            ' No MaxLength is set on the String columns, so strings of any length are accepted.
            Me.columnBetriebsklasse = New Global.System.Data.DataColumn("Betriebsklasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBetriebsklasse)
            Me.columnRevier = New Global.System.Data.DataColumn("Revier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevier)
            Me.columnDistr = New Global.System.Data.DataColumn("Distr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistr)
            Me.columnAbt = New Global.System.Data.DataColumn("Abt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbt)
            Me.columnBe = New Global.System.Data.DataColumn("Be", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBe)
            Me.columnTeilflaeche = New Global.System.Data.DataColumn("Teilflaeche", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' Teilflaeche is the last of the six String columns before Hiebsflaeche_ha. Its
            ' ordinal is 10.
            MyBase.Columns.Add(Me.columnTeilflaeche)
            ' A Single keeps about seven significant digits. For example, 12.345678 is held as
            ' roughly 12.34568.
            Me.columnHiebsflaeche_ha = New Global.System.Data.DataColumn("Hiebsflaeche_ha", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' Hiebsflaeche_ha takes ordinal 11, matching its place in columnValuesArray.
            MyBase.Columns.Add(Me.columnHiebsflaeche_ha)
            ' Jahr is Short, so only values from -32768 to 32767 can be stored.
            Me.columnJahr = New Global.System.Data.DataColumn("Jahr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' Jahr takes ordinal 12.
            MyBase.Columns.Add(Me.columnJahr)
            Me.columnFaName = New Global.System.Data.DataColumn("FaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaName)
            Me.columnFbName = New Global.System.Data.DataColumn("FbName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFbName)
            ' FlagEnergieHolz is the last column, at ordinal 15, so tblHieb has 16 columns.
            Me.columnFlagEnergieHolz = New Global.System.Data.DataColumn("FlagEnergieHolz", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagEnergieHolz)
            ' The constraint is added after all columns exist because it refers to columnIDHieb.
            ' Its last argument, True, makes IDHieb the table's primary key, which FindByIDHieb
            ' depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDHieb}, true))
            ' These two settings restate what the primary key already enforces.
            Me.columnIDHieb.AllowDBNull = false
            Me.columnIDHieb.Unique = true
        End Sub
        
        ''' <summary>
        ''' The new row is detached. It is not in Rows until AddtblHiebRow, and every column, IDHieb
        ''' included, starts as DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblHiebRow() As tblHiebRow
            Return CType(Me.NewRow,tblHiebRow)
        End Function
        
        ''' <summary>
        ''' This ensures every row created for this table, whether by NewRow, ReadXml or Merge, is a
        ''' tblHiebRow. The casts in Item and in the event overrides depend on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The builder supplied by the base table is passed to tblHiebRow, whose constructor
            ' casts the owning table once.
            Return New tblHiebRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' GetRowType tells the base table which DataRow subclass it works with. It names the
            ' same type that NewRowFromBuilder creates.
            Return GetType(tblHiebRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so listeners on the plain RowChanged event see the change
        ''' before listeners on tblHiebRowChanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast of e.Row holds because every row of this table is a tblHiebRow. e.Action is
            ' passed on unchanged.
            RaiseEvent tblHiebRowChanged(Me, New tblHiebRowChangeEvent(CType(e.Row,tblHiebRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' tblHiebRowChanging is raised after the base OnRowChanging and before the change is
            ' applied. An exception thrown by a handler propagates to the code that made the
            ' change.
            RaiseEvent tblHiebRowChanging(Me, New tblHiebRowChangeEvent(CType(e.Row,tblHiebRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' A row that was added and never accepted is removed from Rows at once by Delete.
            ' e.Row here may therefore already be detached rather than in Deleted state.
            RaiseEvent tblHiebRowDeleted(Me, New tblHiebRowChangeEvent(CType(e.Row,tblHiebRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblHiebRowDeleting(Me, New tblHiebRowChangeEvent(CType(e.Row,tblHiebRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove removes the row at once instead of marking it Deleted, so no Deleted row is
        ''' left for change tracking. Call Delete on the row to keep it until AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblHiebRow(ByVal row As tblHiebRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' This is the schema provider for this table type. The returned type expects an optional
        ''' inline XSD, meaning any number of elements from the XML Schema namespace, processed
        ''' laxly. That is followed by exactly one diffgram element. The type also fixes the
        ''' namespace and tableTypeName attributes. The dataset schema is added to xs with the same
        ''' duplicate check as in GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new dsSorten is built only to obtain its namespace and schema. It is not returned.
            Dim ds As dsSorten = New dsSorten()
            ' any1 covers the inline schema part of the payload.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' An inline schema consists of elements from the XML Schema namespace, so limiting
            ' any1 to that namespace makes it match exactly that part.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue is the object-model form of
            ' minOccurs="0" maxOccurs="unbounded".
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates an element when a declaration for it is known and skips it
            ' otherwise. An inline schema that is not declared anywhere therefore does not fail
            ' validation.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard matches the diffgram, which carries the table's rows together
            ' with their change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs keeps its default of 1, so the diffgram must appear exactly once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed value equals the namespace set in InitClass. Changing the namespace there
            ' changes this contract as well.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' tableTypeName is fixed to this class's name, so the same XML cannot satisfy both
            ' this type and the tblSortenDataTable type.
            attribute2.FixedValue = "tblHiebDataTable"
            type.Attributes.Add(attribute2)
            ' The sequence with both wildcards becomes the type's content model. The attributes
            ' added above stay on the type beside it.
            type.Particle = sequence
            ' The whole dataset schema, with both tables, is registered in xs, even though the
            ' returned type describes only tblHieb.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The comparison below follows dsSorten.GetTypedDataSetSchema step by step. For
            ' example, after GetTypedDataSetSchema has added the dataset schema to xs, this call
            ' finds an identical copy and returns without adding a second one.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 is written once. Its length and bytes are compared against each candidate
                    ' below.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' As in GetTypedDataSetSchema, s2 is emptied before each candidate is
                        ' written into it.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' For example, if xs already holds this same schema, both writes produce
                        ' the same number of bytes and the byte loop runs. A candidate of a
                        ' different length is skipped without reading any byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' An identical schema is already in xs, so nothing is added. The
                                ' returned type is the same object as on the Add path.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No identical schema was found, so the dataset schema joins xs. If xs already held a
            ' different schema for this namespace, it now holds both.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSortenDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSortenRow)
        
        ''' <summary>
        ''' This is the typed table for tblSorten, holding any number of assortment rows per IDHieb.
        ''' It has no primary key and no unique constraint, so identical rows are accepted and there
        ''' is no FindBy method. IDHieb, IDBa, IDKollektiv, GueteID, HksKlasseID and ESTKlasseID are
        ''' never DBNull once a row is added. All other columns accept DBNull.
        ''' </summary>
        Private columnIDHieb As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' IDBa is a Short column and one of the six columns that must hold a value once a row is
        ''' added.
        ''' </summary>
        Private columnIDBa As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' IDKollektiv is a Short column and also required.
        ''' </summary>
        Private columnIDKollektiv As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' GermBA holds a String and accepts DBNull.
        ''' </summary>
        Private columnGermBA As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' IDLosNr is a Short column. Unlike IDBa, it accepts DBNull.
        ''' </summary>
        Private columnIDLosNr As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sortiment holds a String and accepts DBNull.
        ''' </summary>
        Private columnSortiment As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Prioritaet holds a Short and accepts DBNull.
        ''' </summary>
        Private columnPrioritaet As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' GueteID is a required Short. GueteName beside it is an optional String.
        ''' </summary>
        Private columnGueteID As Global.System.Data.DataColumn
        
        Private columnGueteName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' HksKlasseID is a required Short, while HksSorteID further down is an optional Short.
        ''' </summary>
        Private columnHksKlasseID As Global.System.Data.DataColumn
        
        Private columnHksKlName As Global.System.Data.DataColumn
        
        Private columnHksSorteID As Global.System.Data.DataColumn
        
        Private columnHksSorteName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ESTKlasseID is the last of the six required columns in column order.
        ''' </summary>
        Private columnESTKlasseID As Global.System.Data.DataColumn
        
        Private columnESTKlasseName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Anzahl holds an Integer and accepts DBNull.
        ''' </summary>
        Private columnAnzahl As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' From mDm_cmoR to mVolNVDerb_EfmoR, every column is a Single except three Shorts
        ''' (EinheitMengeID, HStufeID and FStufeID) and one Integer (Gesamt_Stck).
        ''' </summary>
        Private columnmDm_cmoR As Global.System.Data.DataColumn
        
        Private columnmLaenge_m As Global.System.Data.DataColumn
        
        Private columnVol_EfmoR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' EinheitMengeID is a Short placed between Single columns.
        ''' </summary>
        Private columnEinheitMengeID As Global.System.Data.DataColumn
        
        Private columnPreisBetrag As Global.System.Data.DataColumn
        
        Private columnNettoErloes As Global.System.Data.DataColumn
        
        Private columnMwSt_Euro As Global.System.Data.DataColumn
        
        Private columnSkonto As Global.System.Data.DataColumn
        
        Private columnBruttoErloes As Global.System.Data.DataColumn
        
        Private columnResMesszahl As Global.System.Data.DataColumn
        
        Private columnVol_EfmmR As Global.System.Data.DataColumn
        
        Private columnVol_RmmR As Global.System.Data.DataColumn
        
        Private columnVol_RmoR As Global.System.Data.DataColumn
        
        Private columnVol_SrmmR As Global.System.Data.DataColumn
        
        Private columnGewicht_tatro As Global.System.Data.DataColumn
        
        Private columnGewicht_tlutro As Global.System.Data.DataColumn
        
        Private columnGewicht_tFrisch As Global.System.Data.DataColumn
        
        Private columnHeizwert_kWh As Global.System.Data.DataColumn
        
        Private columnmBHDArith_cmmR As Global.System.Data.DataColumn
        
        Private columnmBHDGrundfl_cmmR As Global.System.Data.DataColumn
        
        Private columnHStufeID As Global.System.Data.DataColumn
        
        Private columnFStufeID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Gesamt_Stck holds an Integer and accepts DBNull.
        ''' </summary>
        Private columnGesamt_Stck As Global.System.Data.DataColumn
        
        Private columnmVolVorrat_Vfm As Global.System.Data.DataColumn
        
        Private columnmVolNVDerb_EfmoR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' SortenAnteilLos_pz and SortenAnteilGesamt_pz are Short columns and accept DBNull.
        ''' </summary>
        Private columnSortenAnteilLos_pz As Global.System.Data.DataColumn
        
        Private columnSortenAnteilGesamt_pz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' HStufeText and FStufeText are String columns and come last in column order.
        ''' </summary>
        Private columnHStufeText As Global.System.Data.DataColumn
        
        Private columnFStufeText As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This builds the table with its full column set. As in tblHiebDataTable, the name is set
        ''' before InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSorten"
            Me.BeginInit
            ' InitClass adds all 45 columns and assigns their fields, so the column properties
            ' work as soon as the constructor returns.
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' This follows the same rules as the tblHiebDataTable constructor taking a table. It
        ''' copies settings only, the columns arrive through Merge, and table.DataSet must not be
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' For example, a parsed table with CaseSensitive False inside a dataset with True gets
            ' False here. Equal values leave this table inheriting from its dataset.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name, as in tblHiebDataTable. Only a differing name is
            ' copied onto this table.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only when the parsed table's namespace differs from its
            ' dataset's.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' MinimumCapacity is copied as given. It pre-sizes the row storage and does not cap
            ' the row count.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' On the binary deserialization path, the base constructor restores columns and rows and
        ''' InitVars binds the fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the table name, all 45 columns, their AllowDBNull
            ' settings and the rows from info.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDHiebColumn() As Global.System.Data.DataColumn
            Get
                ' Select filters name the column as text. For example, Select("IDHieb = 17")
                ' returns every non-deleted tblSorten row with that value, which can be zero, one
                ' or many rows.
                Return Me.columnIDHieb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDBaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDKollektivColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDKollektiv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GermBAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGermBA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDLosNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLosNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SortimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortiment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrioritaetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrioritaet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GueteIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGueteID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GueteNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGueteName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HksKlasseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHksKlasseID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HksKlNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHksKlName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HksSorteIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHksSorteID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HksSorteNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHksSorteName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ESTKlasseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESTKlasseID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ESTKlasseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESTKlasseName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AnzahlColumn() As Global.System.Data.DataColumn
            Get
                ' AnzahlColumn can be used with Compute. For example, rows with Anzahl 3 and 5
                ' make Compute("Sum(Anzahl)", "") return 8. On a table with no rows the result is
                ' DBNull.
                Return Me.columnAnzahl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mDm_cmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmDm_cmoR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mLaenge_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmLaenge_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_EfmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_EfmoR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EinheitMengeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEinheitMengeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PreisBetragColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreisBetrag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NettoErloesColumn() As Global.System.Data.DataColumn
            Get
                ' NettoErloes can be summed for one IDHieb with Compute("Sum(NettoErloes)",
                ' "IDHieb = 17"). Rows that hold DBNull in NettoErloes add nothing to the total.
                Return Me.columnNettoErloes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MwSt_EuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMwSt_Euro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SkontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkonto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BruttoErloesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBruttoErloes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ResMesszahlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResMesszahl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_EfmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_EfmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_RmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_RmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_RmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_RmoR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_SrmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_SrmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gewicht_tatroColumn() As Global.System.Data.DataColumn
            Get
                ' Gewicht_tatroColumn.ColumnName returns "Gewicht_tAtro", which is also the
                ' element name in written XML.
                Return Me.columnGewicht_tatro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gewicht_tlutroColumn() As Global.System.Data.DataColumn
            Get
                ' Likewise, Gewicht_tlutroColumn.ColumnName returns "Gewicht_tLutro", the element
                ' name in written XML.
                Return Me.columnGewicht_tlutro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gewicht_tFrischColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht_tFrisch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Heizwert_kWhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeizwert_kWh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mBHDArith_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmBHDArith_cmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mBHDGrundfl_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmBHDGrundfl_cmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HStufeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStufeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FStufeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFStufeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gesamt_StckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGesamt_Stck
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mVolVorrat_VfmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmVolVorrat_Vfm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mVolNVDerb_EfmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmVolNVDerb_EfmoR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SortenAnteilLos_pzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortenAnteilLos_pz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SortenAnteilGesamt_pzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortenAnteilGesamt_pz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HStufeTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStufeText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FStufeTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFStufeText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' As in tblHiebDataTable, rows in Deleted state are counted here until
                ' AcceptChanges removes them.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' index is the position in Rows, from 0 to Count - 1. Rows are in insertion order, not
        ''' grouped by IDHieb.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSortenRow
            Get
                ' The cast holds because NewRowFromBuilder creates every row of this table as a
                ' tblSortenRow.
                Return CType(Me.Rows(index),tblSortenRow)
            End Get
        End Property
        
        ''' <summary>
        ''' tblSortenRowChanging is raised before an add, change, commit or rollback, and e.Action
        ''' tells which one. An exception thrown by a handler propagates to the code that made the
        ''' change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortenRowChanging As tblSortenRowChangeEventHandler
        
        ''' <summary>
        ''' tblSortenRowChanged is raised after the change is applied and carries the same Action as
        ''' the Changing event before it.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortenRowChanged As tblSortenRowChangeEventHandler
        
        ''' <summary>
        ''' tblSortenRowDeleting is raised while the row's current values can still be read.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortenRowDeleting As tblSortenRowChangeEventHandler
        
        ''' <summary>
        ''' In tblSortenRowDeleted the row is Deleted, or already detached if it was added and never
        ''' accepted, so its current values cannot be read there.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortenRowDeleted As tblSortenRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from NewtblSortenRow of this table. If any of the six non-null columns
        ''' is still DBNull, Rows.Add throws NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblSortenRow(ByVal row As tblSortenRow)
            ' tblSorten has no key, so the same values can be added in any number of rows.
            ' Rows.Add rejects a row with DBNull in a required column or a row that already
            ' belongs to a table, but never rejects duplicate values.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' This creates and adds a row in one step with 45 values in ItemArray order. Their order
        ''' must match the column order in InitClass exactly. The six non-null columns are passed as
        ''' value types, so a row added this way always satisfies AllowDBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblSortenRow( _
                    ByVal IDHieb As Integer,  _
                    ByVal IDBa As Short,  _
                    ByVal IDKollektiv As Short,  _
                    ByVal GermBA As String,  _
                    ByVal IDLosNr As Short,  _
                    ByVal Sortiment As String,  _
                    ByVal Prioritaet As Short,  _
                    ByVal GueteID As Short,  _
                    ByVal GueteName As String,  _
                    ByVal HksKlasseID As Short,  _
                    ByVal HksKlName As String,  _
                    ByVal HksSorteID As Short,  _
                    ByVal HksSorteName As String,  _
                    ByVal ESTKlasseID As Short,  _
                    ByVal ESTKlasseName As String,  _
                    ByVal Anzahl As Integer,  _
                    ByVal mDm_cmoR As Single,  _
                    ByVal mLaenge_m As Single,  _
                    ByVal Vol_EfmoR As Single,  _
                    ByVal EinheitMengeID As Short,  _
                    ByVal PreisBetrag As Single,  _
                    ByVal NettoErloes As Single,  _
                    ByVal MwSt_Euro As Single,  _
                    ByVal Skonto As Single,  _
                    ByVal BruttoErloes As Single,  _
                    ByVal ResMesszahl As Single,  _
                    ByVal Vol_EfmmR As Single,  _
                    ByVal Vol_RmmR As Single,  _
                    ByVal Vol_RmoR As Single,  _
                    ByVal Vol_SrmmR As Single,  _
                    ByVal Gewicht_tatro As Single,  _
                    ByVal Gewicht_tlutro As Single,  _
                    ByVal Gewicht_tFrisch As Single,  _
                    ByVal Heizwert_kWh As Single,  _
                    ByVal mBHDArith_cmmR As Single,  _
                    ByVal mBHDGrundfl_cmmR As Single,  _
                    ByVal HStufeID As Short,  _
                    ByVal FStufeID As Short,  _
                    ByVal Gesamt_Stck As Integer,  _
                    ByVal mVolVorrat_Vfm As Single,  _
                    ByVal mVolNVDerb_EfmoR As Single,  _
                    ByVal SortenAnteilLos_pz As Short,  _
                    ByVal SortenAnteilGesamt_pz As Short,  _
                    ByVal HStufeText As String,  _
                    ByVal FStufeText As String) As tblSortenRow
            ' NewRow goes through NewRowFromBuilder, so the cast to tblSortenRow holds.
            Dim rowtblSortenRow As tblSortenRow = CType(Me.NewRow,tblSortenRow)
            ' The 45 arguments are boxed in column order. For example, IDHieb 17 lands at position
            ' 0, Anzahl 12 at position 15, and FStufeText at the last position, 44.
            Dim columnValuesArray() As Object = New Object() {IDHieb, IDBa, IDKollektiv, GermBA, IDLosNr, Sortiment, Prioritaet, GueteID, GueteName, HksKlasseID, HksKlName, HksSorteID, HksSorteName, ESTKlasseID, ESTKlasseName, Anzahl, mDm_cmoR, mLaenge_m, Vol_EfmoR, EinheitMengeID, PreisBetrag, NettoErloes, MwSt_Euro, Skonto, BruttoErloes, ResMesszahl, Vol_EfmmR, Vol_RmmR, Vol_RmoR, Vol_SrmmR, Gewicht_tatro, Gewicht_tlutro, Gewicht_tFrisch, Heizwert_kWh, mBHDArith_cmmR, mBHDGrundfl_cmmR, HStufeID, FStufeID, Gesamt_Stck, mVolVorrat_Vfm, mVolNVDerb_EfmoR, SortenAnteilLos_pz, SortenAnteilGesamt_pz, HStufeText, FStufeText}
            ' Each argument type matches its column type: every Short, Integer, Single and String
            ' parameter corresponds to a column of that type.
            rowtblSortenRow.ItemArray = columnValuesArray
            ' No key exists, so this add never fails on duplicate values. Two identical calls add
            ' two identical rows.
            Me.Rows.Add(rowtblSortenRow)
            ' The returned row is the same object that is now in Rows.
            Return rowtblSortenRow
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema, without rows, into an instance from CreateInstance.
        ''' InitVars binds the copy's column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The cast holds because the base Clone creates the copy through CreateInstance.
            Dim cln As tblSortenDataTable = CType(MyBase.Clone,tblSortenDataTable)
            ' InitVars runs on the copy only. The column fields of this table stay as they are.
            cln.InitVars
            ' The copy has all 45 columns and the six AllowDBNull settings but no rows.
            Return cln
        End Function
        
        ''' <summary>
        ''' This lets Clone and Copy create a tblSortenDataTable instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSortenDataTable()
        End Function
        
        ''' <summary>
        ''' Columns are looked up by column name, and a missing name leaves the field Nothing. Two
        ''' fields differ from their column names in case: Gewicht_tatro reads "Gewicht_tAtro" and
        ''' Gewicht_tlutro reads "Gewicht_tLutro". The lookup must use the names as created in
        ''' InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDHieb = MyBase.Columns("IDHieb")
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnIDKollektiv = MyBase.Columns("IDKollektiv")
            Me.columnGermBA = MyBase.Columns("GermBA")
            Me.columnIDLosNr = MyBase.Columns("IDLosNr")
            Me.columnSortiment = MyBase.Columns("Sortiment")
            Me.columnPrioritaet = MyBase.Columns("Prioritaet")
            Me.columnGueteID = MyBase.Columns("GueteID")
            Me.columnGueteName = MyBase.Columns("GueteName")
            Me.columnHksKlasseID = MyBase.Columns("HksKlasseID")
            Me.columnHksKlName = MyBase.Columns("HksKlName")
            Me.columnHksSorteID = MyBase.Columns("HksSorteID")
            Me.columnHksSorteName = MyBase.Columns("HksSorteName")
            Me.columnESTKlasseID = MyBase.Columns("ESTKlasseID")
            Me.columnESTKlasseName = MyBase.Columns("ESTKlasseName")
            Me.columnAnzahl = MyBase.Columns("Anzahl")
            Me.columnmDm_cmoR = MyBase.Columns("mDm_cmoR")
            Me.columnmLaenge_m = MyBase.Columns("mLaenge_m")
            Me.columnVol_EfmoR = MyBase.Columns("Vol_EfmoR")
            Me.columnEinheitMengeID = MyBase.Columns("EinheitMengeID")
            Me.columnPreisBetrag = MyBase.Columns("PreisBetrag")
            Me.columnNettoErloes = MyBase.Columns("NettoErloes")
            Me.columnMwSt_Euro = MyBase.Columns("MwSt_Euro")
            Me.columnSkonto = MyBase.Columns("Skonto")
            Me.columnBruttoErloes = MyBase.Columns("BruttoErloes")
            Me.columnResMesszahl = MyBase.Columns("ResMesszahl")
            Me.columnVol_EfmmR = MyBase.Columns("Vol_EfmmR")
            Me.columnVol_RmmR = MyBase.Columns("Vol_RmmR")
            Me.columnVol_RmoR = MyBase.Columns("Vol_RmoR")
            Me.columnVol_SrmmR = MyBase.Columns("Vol_SrmmR")
            ' The column name is written with a capital A, unlike the field and property names.
            Me.columnGewicht_tatro = MyBase.Columns("Gewicht_tAtro")
            Me.columnGewicht_tlutro = MyBase.Columns("Gewicht_tLutro")
            Me.columnGewicht_tFrisch = MyBase.Columns("Gewicht_tFrisch")
            Me.columnHeizwert_kWh = MyBase.Columns("Heizwert_kWh")
            Me.columnmBHDArith_cmmR = MyBase.Columns("mBHDArith_cmmR")
            Me.columnmBHDGrundfl_cmmR = MyBase.Columns("mBHDGrundfl_cmmR")
            Me.columnHStufeID = MyBase.Columns("HStufeID")
            Me.columnFStufeID = MyBase.Columns("FStufeID")
            Me.columnGesamt_Stck = MyBase.Columns("Gesamt_Stck")
            Me.columnmVolVorrat_Vfm = MyBase.Columns("mVolVorrat_Vfm")
            Me.columnmVolNVDerb_EfmoR = MyBase.Columns("mVolNVDerb_EfmoR")
            Me.columnSortenAnteilLos_pz = MyBase.Columns("SortenAnteilLos_pz")
            Me.columnSortenAnteilGesamt_pz = MyBase.Columns("SortenAnteilGesamt_pz")
            Me.columnHStufeText = MyBase.Columns("HStufeText")
            ' FStufeText is looked up last, matching its last position in InitClass.
            Me.columnFStufeText = MyBase.Columns("FStufeText")
        End Sub
        
        ''' <summary>
        ''' The order of the Columns.Add calls defines ItemArray order for AddtblSortenRow and the
        ''' element order in written XML. No key or unique constraint is declared. Only AllowDBNull
        ''' is restricted, on six columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' IDHieb here is an Integer, the same type as tblHieb.IDHieb. A tblHiebRow's IDHieb
            ' can therefore be used directly in a filter built as "IDHieb = " & hiebRow.IDHieb.
            Me.columnIDHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHieb)
            ' IDBa is a Short, so it can only hold values from -32768 to 32767.
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnIDKollektiv = New Global.System.Data.DataColumn("IDKollektiv", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDKollektiv)
            ' GermBA is a String column. As in tblHieb, no MaxLength is set.
            Me.columnGermBA = New Global.System.Data.DataColumn("GermBA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGermBA)
            ' IDLosNr is a Short at ordinal 4.
            Me.columnIDLosNr = New Global.System.Data.DataColumn("IDLosNr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLosNr)
            ' Sortiment is a String at ordinal 5.
            Me.columnSortiment = New Global.System.Data.DataColumn("Sortiment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortiment)
            Me.columnPrioritaet = New Global.System.Data.DataColumn("Prioritaet", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrioritaet)
            Me.columnGueteID = New Global.System.Data.DataColumn("GueteID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGueteID)
            Me.columnGueteName = New Global.System.Data.DataColumn("GueteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGueteName)
            Me.columnHksKlasseID = New Global.System.Data.DataColumn("HksKlasseID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHksKlasseID)
            Me.columnHksKlName = New Global.System.Data.DataColumn("HksKlName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHksKlName)
            Me.columnHksSorteID = New Global.System.Data.DataColumn("HksSorteID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHksSorteID)
            Me.columnHksSorteName = New Global.System.Data.DataColumn("HksSorteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHksSorteName)
            Me.columnESTKlasseID = New Global.System.Data.DataColumn("ESTKlasseID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESTKlasseID)
            Me.columnESTKlasseName = New Global.System.Data.DataColumn("ESTKlasseName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESTKlasseName)
            ' Anzahl is an Integer at ordinal 15, the first column after the ID and name columns.
            Me.columnAnzahl = New Global.System.Data.DataColumn("Anzahl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnzahl)
            ' Measures, volumes, prices, revenues, weights and heating value are Single and keep
            ' about seven significant digits. For example, 123456.78 is held as 123456.78125 and
            ' shows as 123456.8.
            Me.columnmDm_cmoR = New Global.System.Data.DataColumn("mDm_cmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDm_cmoR)
            Me.columnmLaenge_m = New Global.System.Data.DataColumn("mLaenge_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmLaenge_m)
            Me.columnVol_EfmoR = New Global.System.Data.DataColumn("Vol_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_EfmoR)
            ' EinheitMengeID is a Short at ordinal 19, between the Single columns Vol_EfmoR and
            ' PreisBetrag.
            Me.columnEinheitMengeID = New Global.System.Data.DataColumn("EinheitMengeID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEinheitMengeID)
            ' PreisBetrag, NettoErloes, MwSt_Euro, Skonto and BruttoErloes are Single columns.
            ' Totals summed in Single over many rows can drift in the last digits.
            Me.columnPreisBetrag = New Global.System.Data.DataColumn("PreisBetrag", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreisBetrag)
            Me.columnNettoErloes = New Global.System.Data.DataColumn("NettoErloes", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNettoErloes)
            Me.columnMwSt_Euro = New Global.System.Data.DataColumn("MwSt_Euro", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMwSt_Euro)
            Me.columnSkonto = New Global.System.Data.DataColumn("Skonto", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkonto)
            Me.columnBruttoErloes = New Global.System.Data.DataColumn("BruttoErloes", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBruttoErloes)
            Me.columnResMesszahl = New Global.System.Data.DataColumn("ResMesszahl", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResMesszahl)
            Me.columnVol_EfmmR = New Global.System.Data.DataColumn("Vol_EfmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_EfmmR)
            Me.columnVol_RmmR = New Global.System.Data.DataColumn("Vol_RmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_RmmR)
            Me.columnVol_RmoR = New Global.System.Data.DataColumn("Vol_RmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_RmoR)
            Me.columnVol_SrmmR = New Global.System.Data.DataColumn("Vol_SrmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_SrmmR)
            ' The column name Gewicht_tAtro differs in case from the member names. These
            ' ExtendedProperties record the row property, table property, field and column names
            ' separately. They are stored with the column and written into its XML schema.
            Me.columnGewicht_tatro = New Global.System.Data.DataColumn("Gewicht_tAtro", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' InitVars does not read these entries. It binds the field by the literal column name
            ' Gewicht_tAtro.
            Me.columnGewicht_tatro.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Gewicht_tatro")
            Me.columnGewicht_tatro.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Gewicht_tatroColumn")
            Me.columnGewicht_tatro.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnGewicht_tatro")
            Me.columnGewicht_tatro.ExtendedProperties.Add("Generator_UserColumnName", "Gewicht_tAtro")
            ' The column is added after its extended properties are set, so it joins the table
            ' with them in place, at ordinal 30.
            MyBase.Columns.Add(Me.columnGewicht_tatro)
            ' The same name split applies here: the column is Gewicht_tLutro, while the members
            ' use Gewicht_tlutro.
            Me.columnGewicht_tlutro = New Global.System.Data.DataColumn("Gewicht_tLutro", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.columnGewicht_tlutro.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Gewicht_tlutro")
            Me.columnGewicht_tlutro.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Gewicht_tlutroColumn")
            Me.columnGewicht_tlutro.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnGewicht_tlutro")
            Me.columnGewicht_tlutro.ExtendedProperties.Add("Generator_UserColumnName", "Gewicht_tLutro")
            ' Gewicht_tLutro takes ordinal 31.
            MyBase.Columns.Add(Me.columnGewicht_tlutro)
            Me.columnGewicht_tFrisch = New Global.System.Data.DataColumn("Gewicht_tFrisch", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGewicht_tFrisch)
            Me.columnHeizwert_kWh = New Global.System.Data.DataColumn("Heizwert_kWh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeizwert_kWh)
            Me.columnmBHDArith_cmmR = New Global.System.Data.DataColumn("mBHDArith_cmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmBHDArith_cmmR)
            Me.columnmBHDGrundfl_cmmR = New Global.System.Data.DataColumn("mBHDGrundfl_cmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmBHDGrundfl_cmmR)
            ' HStufeID and FStufeID are Short columns and accept DBNull.
            Me.columnHStufeID = New Global.System.Data.DataColumn("HStufeID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHStufeID)
            Me.columnFStufeID = New Global.System.Data.DataColumn("FStufeID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFStufeID)
            ' Gesamt_Stck is an Integer at ordinal 38.
            Me.columnGesamt_Stck = New Global.System.Data.DataColumn("Gesamt_Stck", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGesamt_Stck)
            Me.columnmVolVorrat_Vfm = New Global.System.Data.DataColumn("mVolVorrat_Vfm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVolVorrat_Vfm)
            Me.columnmVolNVDerb_EfmoR = New Global.System.Data.DataColumn("mVolNVDerb_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVolNVDerb_EfmoR)
            ' SortenAnteilLos_pz and SortenAnteilGesamt_pz are Short, so a share is a whole
            ' number. Converting a fractional value rounds half to even: 12.5 becomes 12 and 13.5
            ' becomes 14.
            Me.columnSortenAnteilLos_pz = New Global.System.Data.DataColumn("SortenAnteilLos_pz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortenAnteilLos_pz)
            ' SortenAnteilGesamt_pz follows the same whole-number Short rule as SortenAnteilLos_pz
            ' above.
            Me.columnSortenAnteilGesamt_pz = New Global.System.Data.DataColumn("SortenAnteilGesamt_pz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortenAnteilGesamt_pz)
            Me.columnHStufeText = New Global.System.Data.DataColumn("HStufeText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHStufeText)
            ' FStufeText is the last column, at ordinal 44, so tblSorten has 45 columns.
            Me.columnFStufeText = New Global.System.Data.DataColumn("FStufeText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFStufeText)
            ' These six columns must be assigned before a row is added. A row from NewtblSortenRow
            ' starts with DBNull in each of them.
            Me.columnIDHieb.AllowDBNull = false
            Me.columnIDBa.AllowDBNull = false
            Me.columnIDKollektiv.AllowDBNull = false
            Me.columnGueteID.AllowDBNull = false
            Me.columnHksKlasseID.AllowDBNull = false
            ' The AllowDBNull settings are applied after the columns are added. This works because
            ' the table has no rows yet. Setting AllowDBNull to False on a column that already
            ' holds DBNull would throw.
            Me.columnESTKlasseID.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' The new row is detached. It is not in Rows until AddtblSortenRow, and every column
        ''' starts as DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblSortenRow() As tblSortenRow
            Return CType(Me.NewRow,tblSortenRow)
        End Function
        
        ''' <summary>
        ''' Every row of this table is a tblSortenRow, which the casts in Item and in the event
        ''' overrides rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The builder supplied by the base table is passed to tblSortenRow, whose constructor
            ' casts the owning table once.
            Return New tblSortenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' GetRowType names the same type that NewRowFromBuilder creates.
            Return GetType(tblSortenRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, then tblSortenRowChanged with the row already cast. The
        ''' same order holds for the three other overrides below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast of e.Row holds because every row of this table is a tblSortenRow.
            RaiseEvent tblSortenRowChanged(Me, New tblSortenRowChangeEvent(CType(e.Row,tblSortenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' tblSortenRowChanging is raised after the base OnRowChanging and before the change is
            ' applied.
            RaiseEvent tblSortenRowChanging(Me, New tblSortenRowChangeEvent(CType(e.Row,tblSortenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' A row that was added and never accepted is detached by Delete, so e.Row may already
            ' be out of Rows here.
            RaiseEvent tblSortenRowDeleted(Me, New tblSortenRowChangeEvent(CType(e.Row,tblSortenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' tblSortenRowDeleting is raised after the base OnRowDeleting, while the row can still
            ' be read.
            RaiseEvent tblSortenRowDeleting(Me, New tblSortenRowChangeEvent(CType(e.Row,tblSortenRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' The row is removed at once rather than marked Deleted, so no Deleted row is left for
        ''' change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblSortenRow(ByVal row As tblSortenRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' This follows the same contract as tblHiebDataTable.GetTypedTableSchema, with
        ''' tableTypeName fixed to "tblSortenDataTable" and the same duplicate check on xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' As in tblHiebDataTable.GetTypedTableSchema, a whole dsSorten is built only to read
            ' its namespace and schema.
            Dim ds As dsSorten = New dsSorten()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' any1 matches the inline schema, which consists of elements from the XML Schema
            ' namespace.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' any2 matches exactly one diffgram element, because MaxOccurs keeps its default of 1.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed namespace attribute comes from a fresh dsSorten, so it always equals the
            ' value set in InitClass.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This fixed value is the only difference from the type built by the tblHieb provider.
            ' It names this class.
            attribute2.FixedValue = "tblSortenDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The registered schema is the whole dataset schema with both tables, the same schema
            ' the tblHieb provider registers.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If the tblHieb provider or GetTypedDataSetSchema has already added this schema to
            ' xs, the byte comparison below finds it and returns without a second Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 holds this schema's bytes once, and each candidate is compared against
                    ' it.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate, so its length is the length of that
                        ' candidate alone.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' For example, a candidate that writes 2,000 bytes compared with a
                        ' 2,010-byte s1 is skipped without reading any byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No identical schema was found, so the dataset schema is added to xs.
            xs.Add(dsSchema)
            ' The same type is returned whether or not a schema was added.
            Return type
        End Function
        
        Private Sub tblSortenDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging

            If e.Column.ColumnName = Me.SortimentColumn.ColumnName Then
            End If

        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblHiebRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' This is the typed row for tblHieb. The table reference is cast once in the constructor.
        ''' A row always belongs to the tblHiebDataTable that created it, so the column fields it
        ''' reads are that table's.
        ''' </summary>
        Private tabletblHieb As tblHiebDataTable
        
        ''' <summary>
        ''' This is reached only through NewRowFromBuilder of tblHiebDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the table that created the builder.
            MyBase.New(rb)
            ' The properties below read each column through this table reference at the time of
            ' each call. A later InitVars on the table is therefore seen by rows that already
            ' exist.
            Me.tabletblHieb = CType(Me.Table,tblHiebDataTable)
        End Sub
        
        ''' <summary>
        ''' This getter has no DBNull wrapper because the column cannot hold DBNull once the row is
        ''' added. On a detached row whose IDHieb was never assigned, the value is DBNull and the
        ''' CType throws a plain InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                ' Me(column) reads the current version of the value. On a Deleted row it throws
                ' DeletedRowInaccessibleException before the cast runs.
                Return CType(Me(Me.tabletblHieb.IDHiebColumn),Integer)
            End Get
            Set
                ' On a row already in the table, the assignment is checked immediately. With
                ' EnforceConstraints on, an IDHieb already used by another row throws
                ' ConstraintException.
                Me(Me.tabletblHieb.IDHiebColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The nullable columns all follow this pattern. Reading DBNull throws
        ''' StrongTypingException with the InvalidCastException as its inner exception. Check
        ''' IsIdHerkunftNull first. SetIdHerkunftNull stores DBNull again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdHerkunft() As Integer
            Get
                Try 
                    ' Only InvalidCastException is caught. Other exceptions, such as the one
                    ' raised when reading a Deleted row, pass through unchanged.
                    Return CType(Me(Me.tabletblHieb.IdHerkunftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The German message names column IdHerkunft and table tblHieb, so a logged
                    ' exception shows which value was DBNull.
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IdHerkunft in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                ' The setter takes an Integer, so through this property the column always receives
                ' a boxed Integer. DBNull can be stored only through SetIdHerkunftNull.
                Me(Me.tabletblHieb.IdHerkunftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdFBNummer() As Integer
            Get
                Try 
                    ' IdFBNummer follows the IdHerkunft pattern: test IsIdFBNummerNull before
                    ' reading it.
                    Return CType(Me(Me.tabletblHieb.IdFBNummerColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IdFBNummer in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.IdFBNummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hieb() As Integer
            Get
                Try 
                    ' Reading Hieb on a row that was never assigned throws StrongTypingException,
                    ' because NewtblHiebRow starts every column as DBNull.
                    Return CType(Me(Me.tabletblHieb.HiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Hieb in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.HiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Variante() As Integer
            Get
                Try 
                    ' Variante behaves the same way. A loop that reads it over all rows needs
                    ' IsVarianteNull for rows where it was never set.
                    Return CType(Me(Me.tabletblHieb.VarianteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Variante in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.VarianteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For the String columns, DBNull and an empty string are different states. DBNull makes
        ''' the getter throw, while an empty string is returned as is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Betriebsklasse() As String
            Get
                Try 
                    ' The CType from DBNull to String raises the InvalidCastException caught
                    ' below. It does not return Nothing.
                    Return CType(Me(Me.tabletblHieb.BetriebsklasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Betriebsklasse in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.BetriebsklasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Revier() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.RevierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Revier in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.RevierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Distr() As String
            Get
                Try 
                    ' Distr follows the String pattern. Check IsDistrNull before reading it.
                    Return CType(Me(Me.tabletblHieb.DistrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Distr in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.DistrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Abt() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.AbtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Abt in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.AbtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Be() As String
            Get
                Try 
                    ' Be follows the String pattern. Check IsBeNull before reading it.
                    Return CType(Me(Me.tabletblHieb.BeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Be in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.BeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Teilflaeche() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.TeilflaecheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Teilflaeche in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.TeilflaecheColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is a Single. Reading DBNull throws rather than returning 0, so check
        ''' IsHiebsflaeche_haNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hiebsflaeche_ha() As Single
            Get
                Try 
                    ' The stored Single is returned unchanged. For example, a stored 0.1 reads
                    ' back as the nearest Single, about 0.100000001.
                    Return CType(Me(Me.tabletblHieb.Hiebsflaeche_haColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Hiebsflaeche_ha in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                ' The value arrives as a Single, so precision beyond about seven digits is already
                ' gone. For example, 1234.5678 is stored as about 1234.568.
                Me(Me.tabletblHieb.Hiebsflaeche_haColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Jahr is Short. Assigning a value outside -32768 to 32767 fails before the row is
        ''' changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Jahr() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.JahrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Jahr in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.JahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FaName() As String
            Get
                Try 
                    ' FaName follows the String pattern. Check IsFaNameNull before reading it.
                    Return CType(Me(Me.tabletblHieb.FaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FaName in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.FaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FbName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.FbNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FbName in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.FbNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull is a third state distinct from False. Reading it throws instead of returning
        ''' False, so check IsFlagEnergieHolzNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagEnergieHolz() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.FlagEnergieHolzColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FlagEnergieHolz in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning False stores False, not DBNull. Only SetFlagEnergieHolzNull puts the
                ' column back to DBNull.
                Me(Me.tabletblHieb.FlagEnergieHolzColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This returns True when the column holds DBNull, including on a new row that was never
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIdHerkunftNull() As Boolean
            ' IsNull checks the current value. On a Deleted row it throws
            ' DeletedRowInaccessibleException, just as the getter does.
            Return Me.IsNull(Me.tabletblHieb.IdHerkunftColumn)
        End Function
        
        ''' <summary>
        ''' This assignment raises the same column and row change events as any other value change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIdHerkunftNull()
            ' Convert.DBNull is the same object as DBNull.Value, so IsIdHerkunftNull returns True
            ' right after this call.
            Me(Me.tabletblHieb.IdHerkunftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIdFBNummerNull() As Boolean
            ' Call this before reading IdFBNummer. For example, on a row from NewtblHiebRow with
            ' nothing assigned, it returns True.
            Return Me.IsNull(Me.tabletblHieb.IdFBNummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIdFBNummerNull()
            Me(Me.tabletblHieb.IdFBNummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHiebNull() As Boolean
            ' IsHiebNull lets a loop skip rows whose Hieb was never set.
            Return Me.IsNull(Me.tabletblHieb.HiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHiebNull()
            Me(Me.tabletblHieb.HiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVarianteNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.VarianteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVarianteNull()
            Me(Me.tabletblHieb.VarianteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBetriebsklasseNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.BetriebsklasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBetriebsklasseNull()
            Me(Me.tabletblHieb.BetriebsklasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRevierNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.RevierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRevierNull()
            Me(Me.tabletblHieb.RevierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDistrNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.DistrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDistrNull()
            Me(Me.tabletblHieb.DistrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAbtNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.AbtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAbtNull()
            Me(Me.tabletblHieb.AbtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBeNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.BeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBeNull()
            Me(Me.tabletblHieb.BeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTeilflaecheNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.TeilflaecheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTeilflaecheNull()
            Me(Me.tabletblHieb.TeilflaecheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHiebsflaeche_haNull() As Boolean
            ' For example, a row whose Hiebsflaeche_ha was set to 0 returns False here. Only
            ' DBNull counts as null, not zero.
            Return Me.IsNull(Me.tabletblHieb.Hiebsflaeche_haColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHiebsflaeche_haNull()
            Me(Me.tabletblHieb.Hiebsflaeche_haColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsJahrNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.JahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetJahrNull()
            ' After this call, reading Jahr throws until a new value is assigned.
            Me(Me.tabletblHieb.JahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFaNameNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.FaNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFaNameNull()
            Me(Me.tabletblHieb.FaNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFbNameNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.FbNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFbNameNull()
            Me(Me.tabletblHieb.FbNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagEnergieHolzNull() As Boolean
            ' This returns True only for DBNull. A stored False returns False here.
            Return Me.IsNull(Me.tabletblHieb.FlagEnergieHolzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagEnergieHolzNull()
            Me(Me.tabletblHieb.FlagEnergieHolzColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblSortenRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' This is the typed row for tblSorten. The table reference is cast once in the
        ''' constructor.
        ''' </summary>
        Private tabletblSorten As tblSortenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the table that created the builder.
            MyBase.New(rb)
            ' As in tblHiebRow, each property reads its column through this reference at the time
            ' of the call, so fields re-bound by a later InitVars reach rows that already exist.
            Me.tabletblSorten = CType(Me.Table,tblSortenDataTable)
        End Sub
        
        ''' <summary>
        ''' IDHieb, IDBa, IDKollektiv, GueteID, HksKlasseID and ESTKlasseID have no DBNull wrapper
        ''' because their columns cannot hold DBNull once the row is added. On a detached row that
        ''' was never assigned, their getters throw a plain InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Return CType(Me(Me.tabletblSorten.IDHiebColumn),Integer)
            End Get
            Set
                ' The value arrives as an Integer, so this setter can never store DBNull in the
                ' column.
                Me(Me.tabletblSorten.IDHiebColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is Short, so only -32768 to 32767 can be stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Return CType(Me(Me.tabletblSorten.IDBaColumn),Short)
            End Get
            Set
                Me(Me.tabletblSorten.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDKollektiv() As Short
            Get
                Return CType(Me(Me.tabletblSorten.IDKollektivColumn),Short)
            End Get
            Set
                Me(Me.tabletblSorten.IDKollektivColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading DBNull throws StrongTypingException. Check IsGermBANull first; SetGermBANull
        ''' stores DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GermBA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.GermBAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GermBA in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.GermBAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is Short and nullable. Reading DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDLosNr() As Short
            Get
                Try 
                    ' Check IDLosNr with IsIDLosNrNull. A value of 0 is a stored value, not
                    ' DBNull.
                    Return CType(Me(Me.tabletblSorten.IDLosNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDLosNr in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.IDLosNrColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The column has a ColumnChanging handler in tblSortenDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sortiment() As String
            Get
                Try 
                    ' Sortiment follows the String pattern: DBNull throws, and an empty string is
                    ' returned unchanged.
                    Return CType(Me(Me.tabletblSorten.SortimentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Sortiment in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.SortimentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prioritaet() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.PrioritaetColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Prioritaet in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.PrioritaetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GueteID() As Short
            Get
                Return CType(Me(Me.tabletblSorten.GueteIDColumn),Short)
            End Get
            Set
                Me(Me.tabletblSorten.GueteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GueteName() As String
            Get
                Try 
                    ' GueteName is optional even though GueteID beside it is required. Check
                    ' IsGueteNameNull before reading it.
                    Return CType(Me(Me.tabletblSorten.GueteNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GueteName in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.GueteNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HksKlasseID() As Short
            Get
                Return CType(Me(Me.tabletblSorten.HksKlasseIDColumn),Short)
            End Get
            Set
                Me(Me.tabletblSorten.HksKlasseIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HksKlName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.HksKlNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HksKlName in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.HksKlNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HksSorteID() As Short
            Get
                Try 
                    ' HksSorteID is optional, unlike HksKlasseID, so this getter has the Try block
                    ' and a matching IsHksSorteIDNull.
                    Return CType(Me(Me.tabletblSorten.HksSorteIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HksSorteID in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.HksSorteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HksSorteName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.HksSorteNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HksSorteName in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.HksSorteNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ESTKlasseID() As Short
            Get
                Return CType(Me(Me.tabletblSorten.ESTKlasseIDColumn),Short)
            End Get
            Set
                Me(Me.tabletblSorten.ESTKlasseIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ESTKlasseName() As String
            Get
                Try 
                    ' ESTKlasseName is optional, while ESTKlasseID is required.
                    Return CType(Me(Me.tabletblSorten.ESTKlasseNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ESTKlasseName in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.ESTKlasseNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is Integer. Reading DBNull throws rather than returning 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Anzahl() As Integer
            Get
                Try 
                    ' For example, a row whose Anzahl was never set throws here, while a row with
                    ' Anzahl 0 returns 0.
                    Return CType(Me(Me.tabletblSorten.AnzahlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Anzahl in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.AnzahlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mDm_cmoR() As Single
            Get
                Try 
                    ' mDm_cmoR and the other Single getters in this class throw on DBNull. A loop
                    ' that sums them needs the matching Is…Null check for each row.
                    Return CType(Me(Me.tabletblSorten.mDm_cmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mDm_cmoR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.mDm_cmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mLaenge_m() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.mLaenge_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mLaenge_m in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.mLaenge_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Vol_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_EfmoR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Vol_EfmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EinheitMengeID() As Short
            Get
                Try 
                    ' EinheitMengeID is a nullable Short among Single columns. Check
                    ' IsEinheitMengeIDNull before reading it.
                    Return CType(Me(Me.tabletblSorten.EinheitMengeIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EinheitMengeID in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.EinheitMengeIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This Single holds about seven significant digits. Totals summed from many rows can
        ''' differ from the same sum calculated in Decimal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PreisBetrag() As Single
            Get
                Try 
                    ' For example, adding 0.1 as a Single ten times gives about 1.0000001 rather
                    ' than exactly 1.
                    Return CType(Me(Me.tabletblSorten.PreisBetragColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreisBetrag in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.PreisBetragColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is nullable. A row with DBNull here makes a loop that sums NettoErloes throw
        ''' unless it checks IsNettoErloesNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NettoErloes() As Single
            Get
                Try 
                    ' For example, summing NettoErloes over rows that hold 100.5, DBNull and 50.25
                    ' needs IsNettoErloesNull for the second row. With that check the total is
                    ' 150.75.
                    Return CType(Me(Me.tabletblSorten.NettoErloesColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NettoErloes in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.NettoErloesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MwSt_Euro() As Single
            Get
                Try 
                    ' The column has no expression, so MwSt_Euro holds whatever value was stored.
                    ' It is not derived from NettoErloes here.
                    Return CType(Me(Me.tabletblSorten.MwSt_EuroColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MwSt_Euro in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.MwSt_EuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Skonto() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.SkontoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Skonto in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.SkontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BruttoErloes() As Single
            Get
                Try 
                    ' BruttoErloes is stored, not computed. No expression links it to NettoErloes
                    ' or MwSt_Euro, so the three values can disagree when they are set separately.
                    Return CType(Me(Me.tabletblSorten.BruttoErloesColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BruttoErloes in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.BruttoErloesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ResMesszahl() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.ResMesszahlColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ResMesszahl in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.ResMesszahlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_EfmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Vol_EfmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_EfmmR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Vol_EfmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_RmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Vol_RmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_RmmR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Vol_RmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_RmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Vol_RmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_RmoR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Vol_RmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_SrmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Vol_SrmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_SrmmR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Vol_SrmmRColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is named Gewicht_tatro, but it reads the column "Gewicht_tAtro". The
        ''' exception message uses the column name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gewicht_tatro() As Single
            Get
                Try 
                    ' The getter reads the column through Gewicht_tatroColumn, which InitVars
                    ' bound to the column named Gewicht_tAtro.
                    Return CType(Me(Me.tabletblSorten.Gewicht_tatroColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht_tAtro in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Gewicht_tatroColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is named Gewicht_tlutro, but it reads the column "Gewicht_tLutro".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gewicht_tlutro() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Gewicht_tlutroColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht_tLutro in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Gewicht_tlutroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gewicht_tFrisch() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.Gewicht_tFrischColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht_tFrisch in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Gewicht_tFrischColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Heizwert_kWh() As Single
            Get
                Try 
                    ' Heizwert_kWh is a nullable Single. Check IsHeizwert_kWhNull before reading
                    ' it.
                    Return CType(Me(Me.tabletblSorten.Heizwert_kWhColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Heizwert_kWh in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Heizwert_kWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mBHDArith_cmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.mBHDArith_cmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mBHDArith_cmmR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.mBHDArith_cmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mBHDGrundfl_cmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.mBHDGrundfl_cmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mBHDGrundfl_cmmR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.mBHDGrundfl_cmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HStufeID() As Short
            Get
                Try 
                    ' HStufeID is optional. HStufeText is a separate String column with its own
                    ' null state.
                    Return CType(Me(Me.tabletblSorten.HStufeIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HStufeID in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.HStufeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FStufeID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.FStufeIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FStufeID in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.FStufeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gesamt_Stck() As Integer
            Get
                Try 
                    ' Gesamt_Stck is a nullable Integer. Reading it on a row where it was never
                    ' set throws.
                    Return CType(Me(Me.tabletblSorten.Gesamt_StckColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gesamt_Stck in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.Gesamt_StckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mVolVorrat_Vfm() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.mVolVorrat_VfmColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mVolVorrat_Vfm in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.mVolVorrat_VfmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mVolNVDerb_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.mVolNVDerb_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mVolNVDerb_EfmoR in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.mVolNVDerb_EfmoRColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is a whole-number Short share. Reading DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SortenAnteilLos_pz() As Short
            Get
                Try 
                    ' SortenAnteilLos_pz and SortenAnteilGesamt_pz are independent columns. This
                    ' class does not check that the shares add up to any total.
                    Return CType(Me(Me.tabletblSorten.SortenAnteilLos_pzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SortenAnteilLos_pz in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.SortenAnteilLos_pzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SortenAnteilGesamt_pz() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.SortenAnteilGesamt_pzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SortenAnteilGesamt_pz in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.SortenAnteilGesamt_pzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HStufeText() As String
            Get
                Try 
                    ' HStufeText and FStufeText follow the String pattern: DBNull throws, and an
                    ' empty string is returned unchanged.
                    Return CType(Me(Me.tabletblSorten.HStufeTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HStufeText in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.HStufeTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FStufeText() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSorten.FStufeTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FStufeText in Tabelle tblSorten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSorten.FStufeTextColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Is…Null and Set…Null pairs exist only for the nullable columns. The six non-null
        ''' columns have none.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGermBANull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.GermBAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGermBANull()
            ' After this call, reading GermBA throws until a new value is assigned.
            Me(Me.tabletblSorten.GermBAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDLosNrNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.IDLosNrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDLosNrNull()
            Me(Me.tabletblSorten.IDLosNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortimentNull() As Boolean
            ' IsSortimentNull returns True for a row from NewtblSortenRow until Sortiment is
            ' assigned.
            Return Me.IsNull(Me.tabletblSorten.SortimentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortimentNull()
            Me(Me.tabletblSorten.SortimentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrioritaetNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.PrioritaetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrioritaetNull()
            Me(Me.tabletblSorten.PrioritaetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGueteNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.GueteNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGueteNameNull()
            Me(Me.tabletblSorten.GueteNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHksKlNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.HksKlNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHksKlNameNull()
            Me(Me.tabletblSorten.HksKlNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHksSorteIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.HksSorteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHksSorteIDNull()
            Me(Me.tabletblSorten.HksSorteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHksSorteNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.HksSorteNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHksSorteNameNull()
            Me(Me.tabletblSorten.HksSorteNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsESTKlasseNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.ESTKlasseNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetESTKlasseNameNull()
            Me(Me.tabletblSorten.ESTKlasseNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAnzahlNull() As Boolean
            ' For example, Anzahl 0 returns False here. Only DBNull counts as null.
            Return Me.IsNull(Me.tabletblSorten.AnzahlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAnzahlNull()
            Me(Me.tabletblSorten.AnzahlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmDm_cmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.mDm_cmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmDm_cmoRNull()
            Me(Me.tabletblSorten.mDm_cmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmLaenge_mNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.mLaenge_mColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmLaenge_mNull()
            Me(Me.tabletblSorten.mLaenge_mColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Vol_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_EfmoRNull()
            Me(Me.tabletblSorten.Vol_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEinheitMengeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.EinheitMengeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEinheitMengeIDNull()
            Me(Me.tabletblSorten.EinheitMengeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPreisBetragNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.PreisBetragColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPreisBetragNull()
            Me(Me.tabletblSorten.PreisBetragColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNettoErloesNull() As Boolean
            ' A summing loop calls this for each row and skips the rows that return True.
            Return Me.IsNull(Me.tabletblSorten.NettoErloesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNettoErloesNull()
            ' SetNettoErloesNull raises the same column and row change events as any other
            ' assignment.
            Me(Me.tabletblSorten.NettoErloesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMwSt_EuroNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.MwSt_EuroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMwSt_EuroNull()
            Me(Me.tabletblSorten.MwSt_EuroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSkontoNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.SkontoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSkontoNull()
            Me(Me.tabletblSorten.SkontoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBruttoErloesNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.BruttoErloesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBruttoErloesNull()
            Me(Me.tabletblSorten.BruttoErloesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsResMesszahlNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.ResMesszahlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetResMesszahlNull()
            Me(Me.tabletblSorten.ResMesszahlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_EfmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Vol_EfmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_EfmmRNull()
            Me(Me.tabletblSorten.Vol_EfmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_RmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Vol_RmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_RmmRNull()
            Me(Me.tabletblSorten.Vol_RmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_RmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Vol_RmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_RmoRNull()
            Me(Me.tabletblSorten.Vol_RmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_SrmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Vol_SrmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_SrmmRNull()
            Me(Me.tabletblSorten.Vol_SrmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGewicht_tatroNull() As Boolean
            ' This checks the column named Gewicht_tAtro through the Gewicht_tatroColumn field.
            Return Me.IsNull(Me.tabletblSorten.Gewicht_tatroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGewicht_tatroNull()
            Me(Me.tabletblSorten.Gewicht_tatroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGewicht_tlutroNull() As Boolean
            ' This checks the column named Gewicht_tLutro through the Gewicht_tlutroColumn field.
            Return Me.IsNull(Me.tabletblSorten.Gewicht_tlutroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGewicht_tlutroNull()
            Me(Me.tabletblSorten.Gewicht_tlutroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGewicht_tFrischNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Gewicht_tFrischColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGewicht_tFrischNull()
            Me(Me.tabletblSorten.Gewicht_tFrischColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHeizwert_kWhNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Heizwert_kWhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHeizwert_kWhNull()
            Me(Me.tabletblSorten.Heizwert_kWhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmBHDArith_cmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.mBHDArith_cmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmBHDArith_cmmRNull()
            Me(Me.tabletblSorten.mBHDArith_cmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmBHDGrundfl_cmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.mBHDGrundfl_cmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmBHDGrundfl_cmmRNull()
            Me(Me.tabletblSorten.mBHDGrundfl_cmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHStufeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.HStufeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHStufeIDNull()
            Me(Me.tabletblSorten.HStufeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFStufeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.FStufeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFStufeIDNull()
            Me(Me.tabletblSorten.FStufeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGesamt_StckNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.Gesamt_StckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGesamt_StckNull()
            Me(Me.tabletblSorten.Gesamt_StckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmVolVorrat_VfmNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.mVolVorrat_VfmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmVolVorrat_VfmNull()
            Me(Me.tabletblSorten.mVolVorrat_VfmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmVolNVDerb_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.mVolNVDerb_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmVolNVDerb_EfmoRNull()
            Me(Me.tabletblSorten.mVolNVDerb_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortenAnteilLos_pzNull() As Boolean
            ' A share stored as 0 returns False here. Only DBNull counts as null.
            Return Me.IsNull(Me.tabletblSorten.SortenAnteilLos_pzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortenAnteilLos_pzNull()
            Me(Me.tabletblSorten.SortenAnteilLos_pzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortenAnteilGesamt_pzNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.SortenAnteilGesamt_pzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortenAnteilGesamt_pzNull()
            Me(Me.tabletblSorten.SortenAnteilGesamt_pzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHStufeTextNull() As Boolean
            Return Me.IsNull(Me.tabletblSorten.HStufeTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHStufeTextNull()
            Me(Me.tabletblSorten.HStufeTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFStufeTextNull() As Boolean
            ' This returns True when FStufeText holds DBNull. An empty string returns False.
            Return Me.IsNull(Me.tabletblSorten.FStufeTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFStufeTextNull()
            Me(Me.tabletblSorten.FStufeTextColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class tblHiebRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' This carries the row and the DataRowAction of one typed tblHieb row event. In
        ''' tblHiebRowDeleted handlers the row is already Deleted, and reading its current values
        ''' throws DeletedRowInaccessibleException.
        ''' </summary>
        Private eventRow As tblHiebRow
        
        ''' <summary>
        ''' eventAction holds the DataRowAction passed by the table, for example Add, Change,
        ''' Delete, Commit or Rollback.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' This stores the given references as passed. Row refers to the live row in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As tblHiebRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row is stored by reference, so a handler that edits e.Row edits the row in the
            ' table.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As tblHiebRow
            Get
                ' Row returns the stored reference, the same object the table passed when it
                ' raised the event.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action lets one handler tell an add from a change, commit or rollback, because
                ' the same event fires for all of them.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class tblSortenRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' This carries the row and the DataRowAction of one typed tblSorten row event. The same
        ''' Deleted-state rule applies in tblSortenRowDeleted handlers.
        ''' </summary>
        Private eventRow As tblSortenRow
        
        ''' <summary>
        ''' eventAction holds the DataRowAction of one tblSorten row event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As tblSortenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row is kept by reference, not copied, so handlers see and change the live row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As tblSortenRow
            Get
                ' Row is the live tblSortenRow from the table.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action tells a handler which operation raised the event, because one event
                ' covers add, change, commit and rollback.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
