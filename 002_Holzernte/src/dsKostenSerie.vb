'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsKostenSerie"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsKostenSerie
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed reference to the tblKosten table. InitClass sets it and InitVars rebinds it,
    ''' and the tblKosten property returns it. After a removal SchemaChanged resets it, but after an
    ''' add it changes only at the next InitVars call, so it can lag behind Tables.
    ''' </summary>
    Private tabletblKosten As tblKostenDataTable
    
    ''' <summary>
    ''' Cached typed reference to the tblAnzAlleBA table. InitClass, InitVars and SchemaChanged keep
    ''' it in step with Tables in the same way as the tblKosten field.
    ''' </summary>
    Private tabletblAnzAlleBA As tblAnzAlleBADataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. In VB the field
    ''' initializer runs right after the base constructor returns, so every constructor path starts
    ''' with IncludeSchema. A deserialized instance keeps that value whatever mode the sender used,
    ''' because neither path in the deserialization constructor assigns the property.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Creates an empty dataset with both tables and all their columns in place.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        ' The base constructor creates the empty Tables and Relations collections. Class field
        ' initializers, such as the schema mode field, run right after this call and before
        ' BeginInit.
        MyBase.New
        ' BeginInit/EndInit bracket InitClass, so initialization completes only after both tables
        ' exist.
        Me.BeginInit
        ' InitClass runs before the CollectionChanged handlers are attached, so adding the two
        ' tables raises no SchemaChanged call. InitClass sets both cached fields directly instead.
        Me.InitClass
        ' SchemaChanged only reacts to removals. It keeps the cached fields from pointing at a
        ' table that has left the collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' Tables.CollectionChanged fires for adds, removals and refreshes. SchemaChanged filters
        ' these itself, which is why one delegate can serve both collections.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' This dataset defines no relations, so this hook matters only if a caller adds a relation
        ' and later removes it. The removal then reruns InitVars, which leaves both table fields
        ' as they were when both tables are still present.
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. A binary payload brings its tables along. An XML payload brings
    ''' the schema as a string, from which the typed tables are rebuilt before any row data is read.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument, false, stops the base from building the schema, because this
        ' constructor builds it below.
        MyBase.New(info, context, false)
        ' In binary form the base has already restored the tables as typed instances, so only the
        ' cached fields are rebound. InitVars(false) skips the per-table rebinding that each
        ' table's own deserialization constructor has already done.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            ' Same wiring as the public constructor. Without it, removing a table from a
            ' binary-restored instance would leave its typed property pointing at the detached
            ' table.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the whole XML path, including GetSerializationData.
            Return
        End If
        ' The schema text is stored under the key XmlSchema. If that entry is missing, GetValue
        ' throws and deserialization fails.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the tables are built from the transmitted schema. Otherwise the
        ' schema string is read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is read into a plain DataSet first so that its tables can be wrapped in
            ' the typed table classes. A plain table named tblKosten inside this instance would
            ' make the cast in InitVars throw.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The schema text becomes plain DataTables, with all their columns, inside ds. This
            ' instance is untouched until the typed wrappers are added below, so a malformed
            ' schema string throws here before anything has changed in this instance.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Each table is checked on its own. A schema that carries only one of the two tables
            ' still yields a dataset with that one typed table.
            If (Not (ds.Tables("tblKosten")) Is Nothing) Then
                ' The typed constructor copies only the name, case, locale, namespace, prefix and
                ' capacity. The columns arrive with the Merge below.
                MyBase.Tables.Add(New tblKostenDataTable(ds.Tables("tblKosten")))
            End If
            ' A table absent from the schema is not added, and its property then returns Nothing.
            If (Not (ds.Tables("tblAnzAlleBA")) Is Nothing) Then
                ' tblAnzAlleBA is appended after tblKosten, which keeps the table order that
                ' InitClass uses.
                MyBase.Tables.Add(New tblAnzAlleBADataTable(ds.Tables("tblAnzAlleBA")))
            End If
            ' Dataset-level settings are taken from the transmitted schema, so the restored
            ' instance reports the same values as the sender, EnforceConstraints included.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The typed tables must already be in Tables at this point. Merge matches tables by
            ' name, and with MissingSchemaAction.Add it would otherwise add plain copies that
            ' InitVars cannot cast. Passing false for preserveChanges lets incoming values win.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars must run after Merge, because the column fields can only bind once the
            ' columns exist.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read last, after the tables and columns it fills are in place.
        Me.GetSerializationData(info, context)
        ' From here on, removing a table or relation makes SchemaChanged rebind the cached fields.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Me.Relations goes through the shadowing property, which returns MyBase.Relations. This
        ' is therefore the same collection that the public constructor hooks.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns Nothing after the table has been removed from Tables, or when a deserialized schema
    ''' did not contain it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblKosten() As tblKostenDataTable
        Get
            ' Returns the cached field rather than looking the name up in Tables on each call. A
            ' table that other code adds under this name stays invisible here until InitVars runs.
            Return Me.tabletblKosten
        End Get
    End Property
    
    ''' <summary>
    ''' Returns Nothing after the table has been removed from Tables, or when a deserialized schema
    ''' did not contain it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblAnzAlleBA() As tblAnzAlleBADataTable
        Get
            ' Same caching as tblKosten: the value comes from the field that InitClass, InitVars
            ' and SchemaChanged maintain.
            Return Me.tabletblAnzAlleBA
        End Get
    End Property
    
    ''' <summary>
    ''' Controls whether the schema is embedded when the dataset is serialized. With ExcludeSchema
    ''' the reading side relies on its own existing tables, so both sides need the same typed
    ''' layout.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Reads only this class's field. The base implementation is never consulted.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The setter stores any value without checking it and without calling the base setter.
            ' InitClass and Clone both go through this setter, so the field is the one place where
            ' the mode lives.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows only to hide the collection from designer serialization. It returns the base
    ''' collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Returns the same object as MyBase.Tables, so an add through either name reaches the
            ' one collection that InitVars searches.
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadows only to hide the collection from designer serialization. It returns the base
    ''' collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same collection as MyBase.Relations. No code in this class ever adds a relation to
            ' it.
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Lets the base rebuild the typed tables on this instance by running the same InitClass as the
    ''' public constructor, inside BeginInit/EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        ' InitClass both creates the tables and sets the cached fields, so no separate InitVars
        ' call is needed here.
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Returns a dsKostenSerie with the same two typed tables and dataset settings but, as with
    ''' DataSet.Clone, without any rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone builds a new instance with the same schema. Its cached typed fields still
        ' have to be bound to its own tables.
        Dim cln As dsKostenSerie = CType(MyBase.Clone,dsKostenSerie)
        ' Points the clone's fields at the clone's tables rather than leaving them unbound.
        cln.InitVars
        ' The mode is held in a field of this class, so it is copied here so that the clone
        ' serializes the same way as the original.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        ' The result is typed as DataSet. Callers cast it back to dsKostenSerie to reach the typed
        ' table properties.
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning false keeps the designer from persisting the Tables collection, because InitClass
    ''' builds the schema in code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning false keeps the designer from persisting Relations. This dataset defines none.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads the dataset through IXmlSerializable. It follows the same steps as the XML branch of
    ''' the deserialization constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Whether the incoming XML carries an inline schema is decided from the reader. The mode
        ' field of this instance plays no part in that choice.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the current tables. The removal events run SchemaChanged, so both table
            ' fields are Nothing until InitVars below.
            Me.Reset
            ' The XML goes into a plain DataSet first, so the typed tables can be built from its
            ' parsed result rather than from the payload directly.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Schema and data are read together into the plain DataSet, which is then wrapped
            ' table by table.
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblKosten")) Is Nothing) Then
                MyBase.Tables.Add(New tblKostenDataTable(ds.Tables("tblKosten")))
            End If
            If (Not (ds.Tables("tblAnzAlleBA")) Is Nothing) Then
                MyBase.Tables.Add(New tblAnzAlleBADataTable(ds.Tables("tblAnzAlleBA")))
            End If
            ' Dataset-level settings come from the parsed XML, as in the deserialization
            ' constructor. This includes EnforceConstraints, so a payload that turned constraints
            ' off leaves them off here.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merging after the typed tables are added puts the rows into those typed tables
            ' rather than into new plain ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds both table fields and, through InitVars(true), every column field of the typed
            ' tables. This works only after Merge has created their columns.
            Me.InitVars
        Else
            ' Without an included schema the XML is read into the existing typed tables, so the
            ' sender must use the same layout.
            Me.ReadXml(reader)
            ' Rebinding afterwards picks up any tables that ReadXml added or replaced.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Returns this dataset's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema makes a round trip through memory because WriteXmlSchema produces text, while
        ' the caller needs a parsed XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' Passing Nothing as the encoding lets XmlTextWriter use its default of UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required. Without it, XmlSchema.Read starts at the end of the stream and
        ' finds no schema.
        stream.Position = 0
        ' With Nothing as the validation handler, any schema error is thrown as an exception
        ' instead of being reported through a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Parameterless form used by Clone, by both XML reading paths and by SchemaChanged. It always
    ''' rebinds the column fields of both tables as well.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Passing true makes each table that is present also run its own InitVars.
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Points the cached table fields at whatever tables Tables holds now. A missing table leaves
    ''' its field Nothing, and the matching property then returns Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType throws InvalidCastException if a table with this name exists but is a plain
        ' DataTable. Every path that adds tables therefore wraps them in tblKostenDataTable first.
        ' If the name is absent, the field becomes Nothing.
        Me.tabletblKosten = CType(MyBase.Tables("tblKosten"),tblKostenDataTable)
        ' initTable is false only after binary deserialization, where each table has already bound
        ' its own column fields.
        If (initTable = true) Then
            ' The Nothing check is needed because the name may be absent from Tables, for example
            ' after a removal or when a schema lacked the table.
            If (Not (Me.tabletblKosten) Is Nothing) Then
                ' Rebinds the 44 column fields of tblKosten by column name.
                Me.tabletblKosten.InitVars
            End If
        End If
        ' Same lookup and cast for the second table. A plain, untyped table named tblAnzAlleBA
        ' would throw here just as one named tblKosten does above.
        Me.tabletblAnzAlleBA = CType(MyBase.Tables("tblAnzAlleBA"),tblAnzAlleBADataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAnzAlleBA) Is Nothing) Then
                ' Rebinds the two column fields of tblAnzAlleBA.
                Me.tabletblAnzAlleBA.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Defines the whole dataset in this order: name, namespace, constraint enforcement, schema
    ''' mode, then the two tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        ' DataSetName becomes the root element name when the dataset is written as XML. It matches
        ' the XmlRootAttribute on the class.
        Me.DataSetName = "dsKostenSerie"
        ' An empty prefix writes the dataset's elements without a namespace prefix.
        Me.Prefix = ""
        ' This value becomes the target namespace of the schema from GetSchemaSerializable. It is
        ' also the fixed value of the namespace attribute in both GetTypedTableSchema methods.
        Me.Namespace = "http://tempuri.org/dsKostenSerie.xsd"
        ' EnforceConstraints is on, but neither table defines a key, a unique constraint or a
        ' relation, so there is nothing for it to check.
        Me.EnforceConstraints = true
        ' Assigned through the overridden property, so the value lands in this class's field.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table constructor builds all 44 columns, so the table is complete before it is added
        ' to Tables.
        Me.tabletblKosten = New tblKostenDataTable()
        ' The order in which tables are added here is their order in Tables and in the written
        ' schema.
        MyBase.Tables.Add(Me.tabletblKosten)
        ' Created and added after tblKosten, so tblAnzAlleBA sits at index 1 in Tables.
        Me.tabletblAnzAlleBA = New tblAnzAlleBADataTable()
        MyBase.Tables.Add(Me.tabletblAnzAlleBA)
    End Sub
    
    ''' <summary>
    ''' Designer hook. Returning false means the tblKosten property is never written out as designer
    ''' code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblKosten() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Designer hook. Returning false means the tblAnzAlleBA property is never written out as
    ''' designer code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblAnzAlleBA() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handler for both Tables.CollectionChanged and Relations.CollectionChanged. The sender is
    ''' whichever collection changed, and e.Element is the table or relation concerned.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are handled; adds and refreshes are ignored. A table added later becomes
        ' visible through the typed properties only at the next InitVars call.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' Rebinds from scratch, and a removed table's field becomes Nothing because its name
            ' is no longer found. For example, after Tables.Remove("tblAnzAlleBA") the
            ' tblAnzAlleBA property returns Nothing, while tblKosten is rebound to the same table
            ' object as before and its columns are rebound too.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named in the XmlSchemaProviderAttribute on the class. It registers the
    ''' dataset schema in xs and returns the type that describes the dataset element.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the schema and the namespace. It runs the full
        ' constructor, so both tables are built every time this provider is called.
        Dim ds As dsKostenSerie = New dsKostenSerie()
        ' The returned complex type is separate from the dataset schema. It refers to that schema
        ' only through its namespace, while the dataset schema itself goes into xs.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' The complex type accepts any element from this dataset's namespace, which is how the
        ' dataset appears inside an enclosing XML schema.
        any.Namespace = ds.Namespace
        ' The sequence holds this single wildcard, so the type declares nothing beyond elements of
        ' the dataset namespace.
        sequence.Items.Add(any)
        type.Particle = sequence
        ' GetSchemaSerializable writes and re-reads the schema, so dsSchema is a new object on
        ' every call. Comparing object references with the schemas already in xs would therefore
        ' never find a match, and the schemas are compared by their written bytes below.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A schema with the same target namespace may already be in the set, for example when the
        ' dataset and its tables each supply their schema to one serializer. A second copy can
        ' cause duplicate declaration errors when the set is compiled, so an existing copy is
        ' looked for first.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 receives the serialized form of this dataset's schema once, outside the candidate
            ' loop.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            ' s2 is reused for every candidate, and only its length is reset between them.
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This dataset's schema is written once into s1. Each candidate from the set is
                ' written into s2 and compared against it.
                dsSchema.Write(s1)
                ' Only schemas with the same target namespace are compared, and the set may hold
                ' several of them.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2, so a shorter candidate does not inherit bytes left
                    ' over from the previous one.
                    s2.SetLength(0)
                    ' The comparison runs on serialized text, not on the schema objects
                    ' themselves.
                    schema.Write(s2)
                    ' Lengths are compared first. Only candidates of equal length enter the byte
                    ' loop, so s2 cannot run out while s1 still has bytes.
                    If (s1.Length = s2.Length) Then
                        ' s1 is rewound for every candidate, because writing it or comparing it
                        ' against an earlier candidate leaves its position elsewhere.
                        s1.Position = 0
                        ' For example, two 1500-byte schemas that agree throughout run the loop
                        ' 1500 times and leave s1.Position at 1500, equal to the length. A
                        ' difference in the 21st byte stops the loop with s1.Position at 21.
                        s2.Position = 0
                        
                        ' The loop body is empty on purpose. The condition itself reads one byte
                        ' from each stream per step and stops at the first unequal pair or at the
                        ' end of s1.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 counts as a match. The schema already in the set
                        ' is kept, and the type is returned without adding anything.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both streams are closed whether a match returns early or an exception leaves the
                ' loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace was absent or no candidate matched. The returned type only
        ' points at the added schema through its any element.
        xs.Add(dsSchema)
        ' The same type object is returned on both paths. The only difference is whether xs gained
        ' the dataset schema.
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events of tblKosten.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tblKostenRowChangeEventHandler(ByVal sender As Object, ByVal e As tblKostenRowChangeEvent)
    
    ''' <summary>
    ''' Signature shared by the four typed row events of tblAnzAlleBA.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tblAnzAlleBARowChangeEventHandler(ByVal sender As Object, ByVal e As tblAnzAlleBARowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblKostenDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblKostenRow)
        
        ''' <summary>
        ''' Column fields are Nothing until InitClass or InitVars has run. Every typed row property
        ''' reads through them.
        ''' </summary>
        Private columnIdHieb As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Short column BaID, ordinal 1 and index 1 of the value array in
        ''' AddtblKostenRow.
        ''' </summary>
        Private columnBaID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column Gesamt_Stck, ordinal 2. tblAnzAlleBA has a column of the
        ''' same name, but that is a separate column object.
        ''' </summary>
        Private columnGesamt_Stck As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column mBHDArith_cmmR, ordinal 3.
        ''' </summary>
        Private columnmBHDArith_cmmR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column mBHDGrundfl_cmmR, ordinal 4.
        ''' </summary>
        Private columnmBHDGrundfl_cmmR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column mHoehe_m, ordinal 5.
        ''' </summary>
        Private columnmHoehe_m As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column mVolVorrat_VfmmR, ordinal 6.
        ''' </summary>
        Private columnmVolVorrat_VfmmR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column VolSorte_EfmoR, ordinal 7.
        ''' </summary>
        Private columnVolSorte_EfmoR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Short column IDTeilarbeit, ordinal 8.
        ''' </summary>
        Private columnIDTeilarbeit As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Short column TeilarbeitArtID, ordinal 9.
        ''' </summary>
        Private columnTeilarbeitArtID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column BerichtTABezeichnung, ordinal 10.
        ''' </summary>
        Private columnBerichtTABezeichnung As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column TarifHerkunftID, ordinal 11.
        ''' </summary>
        Private columnTarifHerkunftID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Short column TarifID, ordinal 12, which has a narrower range than its
        ''' Integer neighbour TarifHerkunftID.
        ''' </summary>
        Private columnTarifID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column TarifName, ordinal 13.
        ''' </summary>
        Private columnTarifName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column FlaecheTeilarbeit_ha, ordinal 14.
        ''' </summary>
        Private columnFlaecheTeilarbeit_ha As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Bearbeitet_EfmoR, ordinal 15.
        ''' </summary>
        Private columnBearbeitet_EfmoR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Bearbeitet_EfmmR, ordinal 16.
        ''' </summary>
        Private columnBearbeitet_EfmmR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Zeitaufwand_h, ordinal 17.
        ''' </summary>
        Private columnZeitaufwand_h As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Kostenart, ordinal 18.
        ''' </summary>
        Private columnKostenart As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Kosten_EUR, ordinal 19.
        ''' </summary>
        Private columnKosten_EUR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column VerdienstZeit_h, ordinal 20.
        ''' </summary>
        Private columnVerdienstZeit_h As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Verdienst_EUR, ordinal 21.
        ''' </summary>
        Private columnVerdienst_EUR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Short column Rotte, ordinal 22.
        ''' </summary>
        Private columnRotte As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Zeitgrad_pz, ordinal 23.
        ''' </summary>
        Private columnZeitgrad_pz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column BezugWert, ordinal 24.
        ''' </summary>
        Private columnBezugWert As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column BezugEinheit, ordinal 25.
        ''' </summary>
        Private columnBezugEinheit As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column BezugSIeinheit, ordinal 26.
        ''' </summary>
        Private columnBezugSIeinheit As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column IDHerkunft, ordinal 27.
        ''' </summary>
        Private columnIDHerkunft As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column IDFbNummer, ordinal 28.
        ''' </summary>
        Private columnIDFbNummer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Short column Jahr, ordinal 29.
        ''' </summary>
        Private columnJahr As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column Hieb, ordinal 30.
        ''' </summary>
        Private columnHieb As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column Variante, ordinal 31.
        ''' </summary>
        Private columnVariante As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column spelled Betriebsklasse, ordinal 32. This is the only column
        ''' whose row getter returns String.Empty for DBNull.
        ''' </summary>
        Private columnBetriebsKlasse As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Revier, ordinal 33.
        ''' </summary>
        Private columnRevier As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Distr, ordinal 34.
        ''' </summary>
        Private columnDistr As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Abt, ordinal 35.
        ''' </summary>
        Private columnAbt As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Be, ordinal 36.
        ''' </summary>
        Private columnBe As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Teilflaeche, ordinal 37.
        ''' </summary>
        Private columnTeilflaeche As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Hiebsflaeche_ha, ordinal 38.
        ''' </summary>
        Private columnHiebsflaeche_ha As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column FaName, ordinal 39.
        ''' </summary>
        Private columnFaName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column FbName, ordinal 40.
        ''' </summary>
        Private columnFbName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the String column Baumart, ordinal 41.
        ''' </summary>
        Private columnBaumart As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column EHolzVol_SrmmR, ordinal 42.
        ''' </summary>
        Private columnEHolzVol_SrmmR As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Single column Flaechenanteil_pz, ordinal 43 and the last column. The
        ''' ColumnChanging handler at the end of this class reads it as well.
        ''' </summary>
        Private columnFlaechenanteil_pz As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' The base constructor leaves the table without a name or columns, and both are set
            ' below.
            MyBase.New
            ' TableName must be set before InitClass, because the dataset looks the table up by
            ' this exact name in InitVars.
            Me.TableName = "tblKosten"
            ' BeginInit/EndInit defer initialization until all 44 columns have been added.
            Me.BeginInit
            ' InitClass creates the 44 columns and sets every column field, so a table built here
            ' needs no InitVars call.
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps the settings of a plain table read from a schema. table.DataSet is dereferenced in
        ''' every comparison, so the table must belong to a DataSet. Neither columns nor rows are
        ''' copied here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The name is copied so that Merge, which matches tables by name, pours the plain
            ' table's columns and rows into this wrapper.
            Me.TableName = table.TableName
            ' A setting equal to the dataset's is left unset, so the table keeps inheriting it
            ' from whichever dataset it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                ' For example, a table with CaseSensitive true inside a dataset set to false gets
                ' true assigned here, while an equal value stays inherited.
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names through ToString.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                ' Set explicitly only when the culture names differ, for example a de-DE table in
                ' an en-US dataset.
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                ' The XML namespace follows the same rule. A namespace set explicitly here no
                ' longer follows later changes to the dataset's namespace.
                Me.Namespace = table.Namespace
            End If
            ' Prefix is copied unconditionally, unlike the three settings above.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only pre-sizes row storage; it does not limit the number of rows.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor. The base restores columns and rows, and InitVars then binds
        ''' the fields to the restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns and rows from info. The column fields stay
            ' Nothing until InitVars below.
            MyBase.New(info, context)
            ' Binds by name, so the restored columns must keep the names used in InitClass,
            ' including the spellings IDHieb and Betriebsklasse.
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Holds the column object bound by InitClass or InitVars, so it is Nothing before either
        ''' has run on this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IdHiebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdHieb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaID
            End Get
        End Property
        
        ''' <summary>
        ''' Used by the Gesamt_Stck row property and its null helpers. It is a different column
        ''' object from tblAnzAlleBA.Gesamt_StckColumn even though the names match.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gesamt_StckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGesamt_Stck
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
        Public ReadOnly Property mHoehe_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmHoehe_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property mVolVorrat_VfmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmVolVorrat_VfmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VolSorte_EfmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolSorte_EfmoR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTeilarbeitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTeilarbeit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TeilarbeitArtIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeilarbeitArtID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BerichtTABezeichnungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBerichtTABezeichnung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TarifHerkunftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarifHerkunftID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TarifIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarifID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TarifNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarifName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlaecheTeilarbeit_haColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlaecheTeilarbeit_ha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Bearbeitet_EfmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBearbeitet_EfmoR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Bearbeitet_EfmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBearbeitet_EfmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Zeitaufwand_hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeitaufwand_h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property KostenartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKostenart
            End Get
        End Property
        
        ''' <summary>
        ''' Used by the Kosten_EUR row property and its null helpers. The column holds Single
        ''' values, so totals built from it carry Single precision.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Kosten_EURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKosten_EUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VerdienstZeit_hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerdienstZeit_h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Verdienst_EURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerdienst_EUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RotteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRotte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Zeitgrad_pzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeitgrad_pz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BezugWertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBezugWert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BezugEinheitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBezugEinheit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BezugSIeinheitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBezugSIeinheit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDHerkunftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDHerkunft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDFbNummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFbNummer
            End Get
        End Property
        
        ''' <summary>
        ''' Used by the Jahr row property. The column is Short, so its values stay within -32768 to
        ''' 32767.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property JahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HiebColumn() As Global.System.Data.DataColumn
            Get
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
        
        ''' <summary>
        ''' Returns the field bound to the column named Betriebsklasse. Use this object, or that
        ''' exact spelling, when addressing the column by name, because BetriebsKlasse with a
        ''' capital K is only the member name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BetriebsKlasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBetriebsKlasse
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
                Return Me.columnHiebsflaeche_ha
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
        Public ReadOnly Property BaumartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaumart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EHolzVol_SrmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHolzVol_SrmmR
            End Get
        End Property
        
        ''' <summary>
        ''' The ColumnChanging handler of this table reads ColumnName through this property, so it
        ''' depends on InitClass or InitVars having run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Flaechenanteil_pzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlaechenanteil_pz
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) hides Count from property grids. It is still callable from code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same as Rows.Count, so rows marked Deleted but not yet accepted are still
                ' counted.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default property, so table(i) in VB returns the typed row at index i without a cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblKostenRow
            Get
                ' The index is zero-based; a value outside 0 to Count-1 makes Rows throw.
                Return CType(Me.Rows(index),tblKostenRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging before an add, change or other row action takes effect.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblKostenRowChanging As tblKostenRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after an add, change, commit or rollback has taken effect.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblKostenRowChanged As tblKostenRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting when Delete is called on a row of this table, before the row
        ''' is marked.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblKostenRowDeleting As tblKostenRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted once the row has been marked Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblKostenRowDeleted As tblKostenRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that the caller has filled through the typed properties. No column has a
        ''' default, so any column the caller left unset stays DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblKostenRow(ByVal row As tblKostenRow)
            ' The row must come from NewtblKostenRow of this table. Adding a row that belongs to
            ' another table, or one that has already been added, throws.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and appends one cost row in a single call and returns the row already
        ''' attached. The Short parameters (BaID, IDTeilarbeit, TeilarbeitArtID, TarifID, Rotte,
        ''' Jahr) only hold -32768 to 32767, so wider values must be converted by the caller before
        ''' the call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblKostenRow( _
                    ByVal IdHieb As Integer,  _
                    ByVal BaID As Short,  _
                    ByVal Gesamt_Stck As Integer,  _
                    ByVal mBHDArith_cmmR As Single,  _
                    ByVal mBHDGrundfl_cmmR As Single,  _
                    ByVal mHoehe_m As Single,  _
                    ByVal mVolVorrat_VfmmR As Single,  _
                    ByVal VolSorte_EfmoR As Single,  _
                    ByVal IDTeilarbeit As Short,  _
                    ByVal TeilarbeitArtID As Short,  _
                    ByVal BerichtTABezeichnung As String,  _
                    ByVal TarifHerkunftID As Integer,  _
                    ByVal TarifID As Short,  _
                    ByVal TarifName As String,  _
                    ByVal FlaecheTeilarbeit_ha As Single,  _
                    ByVal Bearbeitet_EfmoR As Single,  _
                    ByVal Bearbeitet_EfmmR As Single,  _
                    ByVal Zeitaufwand_h As Single,  _
                    ByVal Kostenart As String,  _
                    ByVal Kosten_EUR As Single,  _
                    ByVal VerdienstZeit_h As Single,  _
                    ByVal Verdienst_EUR As Single,  _
                    ByVal Rotte As Short,  _
                    ByVal Zeitgrad_pz As Single,  _
                    ByVal BezugWert As Single,  _
                    ByVal BezugEinheit As String,  _
                    ByVal BezugSIeinheit As String,  _
                    ByVal IDHerkunft As Integer,  _
                    ByVal IDFbNummer As Integer,  _
                    ByVal Jahr As Short,  _
                    ByVal Hieb As Integer,  _
                    ByVal Variante As Integer,  _
                    ByVal BetriebsKlasse As String,  _
                    ByVal Revier As String,  _
                    ByVal Distr As String,  _
                    ByVal Abt As String,  _
                    ByVal Be As String,  _
                    ByVal Teilflaeche As String,  _
                    ByVal Hiebsflaeche_ha As Single,  _
                    ByVal FaName As String,  _
                    ByVal FbName As String,  _
                    ByVal Baumart As String,  _
                    ByVal EHolzVol_SrmmR As Single,  _
                    ByVal Flaechenanteil_pz As Single) As tblKostenRow
            ' NewRow goes through NewRowFromBuilder, so the cast to tblKostenRow succeeds. The row
            ' is detached, and all 44 values are DBNull until ItemArray is set.
            Dim rowtblKostenRow As tblKostenRow = CType(Me.NewRow,tblKostenRow)
            ' Values are assigned by position, not by name. The array order must match the column
            ' order set up in InitClass: 44 entries, from IDHieb at index 0 to Flaechenanteil_pz
            ' at index 43, with BetriebsKlasse at index 32. Reordering the parameters or the
            ' columns shifts every later value into the wrong column. Many neighbouring columns
            ' share the Single type, so such a shift raises no error.
            Dim columnValuesArray() As Object = New Object() {IdHieb, BaID, Gesamt_Stck, mBHDArith_cmmR, mBHDGrundfl_cmmR, mHoehe_m, mVolVorrat_VfmmR, VolSorte_EfmoR, IDTeilarbeit, TeilarbeitArtID, BerichtTABezeichnung, TarifHerkunftID, TarifID, TarifName, FlaecheTeilarbeit_ha, Bearbeitet_EfmoR, Bearbeitet_EfmmR, Zeitaufwand_h, Kostenart, Kosten_EUR, VerdienstZeit_h, Verdienst_EUR, Rotte, Zeitgrad_pz, BezugWert, BezugEinheit, BezugSIeinheit, IDHerkunft, IDFbNummer, Jahr, Hieb, Variante, BetriebsKlasse, Revier, Distr, Abt, Be, Teilflaeche, Hiebsflaeche_ha, FaName, FbName, Baumart, EHolzVol_SrmmR, Flaechenanteil_pz}
            ' ItemArray is set while the row is still detached, so each value is converted to its
            ' column's DataType here. A value that cannot be converted throws before the row
            ' reaches the table.
            rowtblKostenRow.ItemArray = columnValuesArray
            ' Adding raises tblKostenRowChanging and then tblKostenRowChanged with action Add. If
            ' a tblKostenRowChanging handler throws, the row stays out of the table.
            Me.Rows.Add(rowtblKostenRow)
            ' The returned row is already attached, with RowState Added until AcceptChanges is
            ' called.
            Return rowtblKostenRow
        End Function
        
        ''' <summary>
        ''' Returns a DataTable that is a tblKostenDataTable, because the base clone obtains its new
        ''' table from CreateInstance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Clone copies the structure only, without rows. InitVars binds the clone's fields to
            ' its own columns.
            Dim cln As tblKostenDataTable = CType(MyBase.Clone,tblKostenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base calls this when it needs a fresh table of the same class, for example in
            ' Clone, so the copy stays typed.
            Return New tblKostenDataTable()
        End Function
        
        ''' <summary>
        ''' Binds each field by column name. A name that is not found yields Nothing without any
        ''' error, and the matching row property then fails only when it is used. The names here
        ''' must stay identical to those in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' The column is named IDHieb, while the typed members use IdHieb. The lookup here goes
            ' by the column name, so renaming the column breaks this binding.
            Me.columnIdHieb = MyBase.Columns("IDHieb")
            ' Each lookup is independent, so one missing column leaves only its own field Nothing
            ' while the others still bind.
            Me.columnBaID = MyBase.Columns("BaID")
            ' Searches this table's own Columns, so it never picks up the Gesamt_Stck column of
            ' tblAnzAlleBA.
            Me.columnGesamt_Stck = MyBase.Columns("Gesamt_Stck")
            Me.columnmBHDArith_cmmR = MyBase.Columns("mBHDArith_cmmR")
            Me.columnmBHDGrundfl_cmmR = MyBase.Columns("mBHDGrundfl_cmmR")
            Me.columnmHoehe_m = MyBase.Columns("mHoehe_m")
            Me.columnmVolVorrat_VfmmR = MyBase.Columns("mVolVorrat_VfmmR")
            Me.columnVolSorte_EfmoR = MyBase.Columns("VolSorte_EfmoR")
            Me.columnIDTeilarbeit = MyBase.Columns("IDTeilarbeit")
            Me.columnTeilarbeitArtID = MyBase.Columns("TeilarbeitArtID")
            Me.columnBerichtTABezeichnung = MyBase.Columns("BerichtTABezeichnung")
            Me.columnTarifHerkunftID = MyBase.Columns("TarifHerkunftID")
            Me.columnTarifID = MyBase.Columns("TarifID")
            Me.columnTarifName = MyBase.Columns("TarifName")
            Me.columnFlaecheTeilarbeit_ha = MyBase.Columns("FlaecheTeilarbeit_ha")
            Me.columnBearbeitet_EfmoR = MyBase.Columns("Bearbeitet_EfmoR")
            Me.columnBearbeitet_EfmmR = MyBase.Columns("Bearbeitet_EfmmR")
            Me.columnZeitaufwand_h = MyBase.Columns("Zeitaufwand_h")
            Me.columnKostenart = MyBase.Columns("Kostenart")
            Me.columnKosten_EUR = MyBase.Columns("Kosten_EUR")
            Me.columnVerdienstZeit_h = MyBase.Columns("VerdienstZeit_h")
            Me.columnVerdienst_EUR = MyBase.Columns("Verdienst_EUR")
            Me.columnRotte = MyBase.Columns("Rotte")
            Me.columnZeitgrad_pz = MyBase.Columns("Zeitgrad_pz")
            Me.columnBezugWert = MyBase.Columns("BezugWert")
            Me.columnBezugEinheit = MyBase.Columns("BezugEinheit")
            Me.columnBezugSIeinheit = MyBase.Columns("BezugSIeinheit")
            Me.columnIDHerkunft = MyBase.Columns("IDHerkunft")
            Me.columnIDFbNummer = MyBase.Columns("IDFbNummer")
            Me.columnJahr = MyBase.Columns("Jahr")
            Me.columnHieb = MyBase.Columns("Hieb")
            Me.columnVariante = MyBase.Columns("Variante")
            ' The column name is Betriebsklasse with a lower-case k, while the members are spelled
            ' BetriebsKlasse. The lookup uses the column name.
            Me.columnBetriebsKlasse = MyBase.Columns("Betriebsklasse")
            Me.columnRevier = MyBase.Columns("Revier")
            Me.columnDistr = MyBase.Columns("Distr")
            Me.columnAbt = MyBase.Columns("Abt")
            Me.columnBe = MyBase.Columns("Be")
            Me.columnTeilflaeche = MyBase.Columns("Teilflaeche")
            Me.columnHiebsflaeche_ha = MyBase.Columns("Hiebsflaeche_ha")
            Me.columnFaName = MyBase.Columns("FaName")
            Me.columnFbName = MyBase.Columns("FbName")
            Me.columnBaumart = MyBase.Columns("Baumart")
            Me.columnEHolzVol_SrmmR = MyBase.Columns("EHolzVol_SrmmR")
            ' Last of the 44 lookups. Their order here does not matter, unlike the order of
            ' Columns.Add in InitClass.
            Me.columnFlaechenanteil_pz = MyBase.Columns("Flaechenanteil_pz")
        End Sub
        
        ''' <summary>
        ''' Creates the 44 columns in the order that AddtblKostenRow relies on. No column has a
        ''' default, AllowDBNull stays true and no key is defined, so rows may repeat and any field
        ''' may be DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' The extended properties record that this column's member names (IdHieb,
            ' IdHiebColumn, columnIdHieb) differ from its column name, IDHieb. This lets the
            ' designer keep both spellings.
            Me.columnIdHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' These extended properties sit on the column object only and do not change how values
            ' are stored or validated.
            Me.columnIdHieb.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "IdHieb")
            Me.columnIdHieb.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "IdHiebColumn")
            Me.columnIdHieb.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnIdHieb")
            Me.columnIdHieb.ExtendedProperties.Add("Generator_UserColumnName", "IDHieb")
            ' Added first, so IDHieb has ordinal 0, matching index 0 of the value array in
            ' AddtblKostenRow.
            MyBase.Columns.Add(Me.columnIdHieb)
            ' Short columns hold -32768 to 32767. A larger value fails during conversion rather
            ' than wrapping around.
            Me.columnBaID = New Global.System.Data.DataColumn("BaID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaID)
            Me.columnGesamt_Stck = New Global.System.Data.DataColumn("Gesamt_Stck", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' Gesamt_Stck is Integer here as in tblAnzAlleBA, so values can be copied between the
            ' two tables without conversion.
            MyBase.Columns.Add(Me.columnGesamt_Stck)
            Me.columnmBHDArith_cmmR = New Global.System.Data.DataColumn("mBHDArith_cmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' Single columns keep about seven significant digits. For example, a value of 0.1 is
            ' stored as 0.100000001490116.
            MyBase.Columns.Add(Me.columnmBHDArith_cmmR)
            Me.columnmBHDGrundfl_cmmR = New Global.System.Data.DataColumn("mBHDGrundfl_cmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmBHDGrundfl_cmmR)
            Me.columnmHoehe_m = New Global.System.Data.DataColumn("mHoehe_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmHoehe_m)
            Me.columnmVolVorrat_VfmmR = New Global.System.Data.DataColumn("mVolVorrat_VfmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVolVorrat_VfmmR)
            Me.columnVolSorte_EfmoR = New Global.System.Data.DataColumn("VolSorte_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolSorte_EfmoR)
            Me.columnIDTeilarbeit = New Global.System.Data.DataColumn("IDTeilarbeit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' IDTeilarbeit is Short like BaID, so an id above 32767 cannot be stored in it.
            MyBase.Columns.Add(Me.columnIDTeilarbeit)
            Me.columnTeilarbeitArtID = New Global.System.Data.DataColumn("TeilarbeitArtID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTeilarbeitArtID)
            Me.columnBerichtTABezeichnung = New Global.System.Data.DataColumn("BerichtTABezeichnung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' String columns keep the default MaxLength of -1, so no length limit is enforced on
            ' them.
            MyBase.Columns.Add(Me.columnBerichtTABezeichnung)
            Me.columnTarifHerkunftID = New Global.System.Data.DataColumn("TarifHerkunftID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifHerkunftID)
            Me.columnTarifID = New Global.System.Data.DataColumn("TarifID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' TarifHerkunftID, just above, is Integer while TarifID is Short, so these two id
            ' columns have different ranges.
            MyBase.Columns.Add(Me.columnTarifID)
            Me.columnTarifName = New Global.System.Data.DataColumn("TarifName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifName)
            Me.columnFlaecheTeilarbeit_ha = New Global.System.Data.DataColumn("FlaecheTeilarbeit_ha", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlaecheTeilarbeit_ha)
            Me.columnBearbeitet_EfmoR = New Global.System.Data.DataColumn("Bearbeitet_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBearbeitet_EfmoR)
            Me.columnBearbeitet_EfmmR = New Global.System.Data.DataColumn("Bearbeitet_EfmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBearbeitet_EfmmR)
            Me.columnZeitaufwand_h = New Global.System.Data.DataColumn("Zeitaufwand_h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeitaufwand_h)
            Me.columnKostenart = New Global.System.Data.DataColumn("Kostenart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKostenart)
            ' Money is held as Single, which keeps about seven significant digits. For example,
            ' 123456.78 is stored as 123456.78125, and sums over many rows move in steps of that
            ' size. Round amounts before showing or comparing them.
            Me.columnKosten_EUR = New Global.System.Data.DataColumn("Kosten_EUR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKosten_EUR)
            Me.columnVerdienstZeit_h = New Global.System.Data.DataColumn("VerdienstZeit_h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerdienstZeit_h)
            Me.columnVerdienst_EUR = New Global.System.Data.DataColumn("Verdienst_EUR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' Verdienst_EUR is Single as well and has the same precision limit as Kosten_EUR.
            MyBase.Columns.Add(Me.columnVerdienst_EUR)
            Me.columnRotte = New Global.System.Data.DataColumn("Rotte", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' Rotte is another Short column, at ordinal 22.
            MyBase.Columns.Add(Me.columnRotte)
            Me.columnZeitgrad_pz = New Global.System.Data.DataColumn("Zeitgrad_pz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeitgrad_pz)
            Me.columnBezugWert = New Global.System.Data.DataColumn("BezugWert", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBezugWert)
            Me.columnBezugEinheit = New Global.System.Data.DataColumn("BezugEinheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBezugEinheit)
            Me.columnBezugSIeinheit = New Global.System.Data.DataColumn("BezugSIeinheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBezugSIeinheit)
            Me.columnIDHerkunft = New Global.System.Data.DataColumn("IDHerkunft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHerkunft)
            Me.columnIDFbNummer = New Global.System.Data.DataColumn("IDFbNummer", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFbNummer)
            ' Jahr is a Short column as well, so the same range limit applies.
            Me.columnJahr = New Global.System.Data.DataColumn("Jahr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJahr)
            Me.columnHieb = New Global.System.Data.DataColumn("Hieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHieb)
            Me.columnVariante = New Global.System.Data.DataColumn("Variante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariante)
            ' As with IDHieb, the extended properties keep the member spelling BetriebsKlasse
            ' separate from the column name Betriebsklasse.
            Me.columnBetriebsKlasse = New Global.System.Data.DataColumn("Betriebsklasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnBetriebsKlasse.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "BetriebsKlasse")
            Me.columnBetriebsKlasse.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "BetriebsKlasseColumn")
            Me.columnBetriebsKlasse.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnBetriebsKlasse")
            Me.columnBetriebsKlasse.ExtendedProperties.Add("Generator_UserColumnName", "Betriebsklasse")
            ' Added at ordinal 32, which matches index 32 of the value array in AddtblKostenRow.
            MyBase.Columns.Add(Me.columnBetriebsKlasse)
            Me.columnRevier = New Global.System.Data.DataColumn("Revier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevier)
            Me.columnDistr = New Global.System.Data.DataColumn("Distr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistr)
            Me.columnAbt = New Global.System.Data.DataColumn("Abt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbt)
            Me.columnBe = New Global.System.Data.DataColumn("Be", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBe)
            Me.columnTeilflaeche = New Global.System.Data.DataColumn("Teilflaeche", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTeilflaeche)
            Me.columnHiebsflaeche_ha = New Global.System.Data.DataColumn("Hiebsflaeche_ha", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiebsflaeche_ha)
            Me.columnFaName = New Global.System.Data.DataColumn("FaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaName)
            Me.columnFbName = New Global.System.Data.DataColumn("FbName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFbName)
            Me.columnBaumart = New Global.System.Data.DataColumn("Baumart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaumart)
            Me.columnEHolzVol_SrmmR = New Global.System.Data.DataColumn("EHolzVol_SrmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHolzVol_SrmmR)
            Me.columnFlaechenanteil_pz = New Global.System.Data.DataColumn("Flaechenanteil_pz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' Added last, at ordinal 43. A column appended after it would need a matching extra
            ' parameter at the end of AddtblKostenRow and an extra entry at the end of its value
            ' array.
            MyBase.Columns.Add(Me.columnFlaechenanteil_pz)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblKostenRow() As tblKostenRow
            ' The new row is detached. It joins the table only through AddtblKostenRow or
            ' Rows.Add.
            Return CType(Me.NewRow,tblKostenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row made by NewRow comes from here. That is why the casts to tblKostenRow in
            ' Item, NewtblKostenRow and the event methods always succeed for rows of this table.
            Return New tblKostenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type to use when it creates row arrays for this table.
            Return GetType(tblKostenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first, then the typed event. Handlers receive the same row
            ' cast to tblKostenRow together with the original action.
            MyBase.OnRowChanged(e)
            ' e.Action tells handlers whether the row was added, changed, committed or rolled
            ' back.
            RaiseEvent tblKostenRowChanged(Me, New tblKostenRowChangeEvent(CType(e.Row,tblKostenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base RowChanging handlers run before the typed event.
            MyBase.OnRowChanging(e)
            ' Raised before the change is committed; a handler that throws cancels the change.
            RaiseEvent tblKostenRowChanging(Me, New tblKostenRowChangeEvent(CType(e.Row,tblKostenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Raised after the deletion. The row is then in the Deleted state, and reading its
            ' current values throws.
            RaiseEvent tblKostenRowDeleted(Me, New tblKostenRowChangeEvent(CType(e.Row,tblKostenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raised before a row is deleted; a handler that throws stops the deletion.
            RaiseEvent tblKostenRowDeleting(Me, New tblKostenRowChangeEvent(CType(e.Row,tblKostenRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row outright. To have the removal show up in GetChanges and be passed on
        ''' later, call Delete on the row instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblKostenRow(ByVal row As tblKostenRow)
            ' Rows.Remove takes the row out entirely instead of marking it Deleted, so no deleted
            ' version remains for change tracking to report.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table class. The type describes a fragment made of an inline
        ''' schema followed by a diffgram, and the dataset schema is registered in xs the same way
        ''' as in GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the complex type used when a single tblKosten table is serialized on its own,
            ' as opposed to the whole dataset.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A full dataset instance is built just to obtain the schema and the namespace.
            Dim ds As dsKostenSerie = New dsKostenSerie()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard admits elements from the XML Schema namespace, meaning the inline
            ' schema that comes before the data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 together with MaxOccurs Decimal.MaxValue allows any number of schema
            ' elements, including none.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates these elements only where a matching schema is known.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard admits the diffgram element that carries the rows together with
            ' their change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one diffgram element is required, since MaxOccurs stays at its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' A fixed attribute value means a document may omit the attribute or give exactly that
            ' value. Any other value does not conform to this type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed attribute values name the dataset namespace and the table class the
            ' fragment belongs to.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The table class name is written as a literal. Renaming the class without changing
            ' this string leaves the schema naming the old class.
            attribute2.FixedValue = "tblKostenDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema of the whole dataset is registered, both tables included, not a schema
            ' for tblKosten alone.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as in GetTypedDataSetSchema. An equal-length schema whose byte
            ' loop reaches the end is reused instead of being added again.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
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
            ' When no equal copy exists, the dataset schema is added to xs. A later call with the
            ' same set and an identical schema then finds that copy and adds nothing.
            xs.Add(dsSchema)
            Return type
        End Function

        ''' <summary>
        ''' Handles this table's ColumnChanging event, which fires before a proposed value is stored
        ''' in any column. e.Column names the column concerned, and e.ProposedValue holds the value
        ''' about to be written.
        ''' </summary>
        Private Sub tblKostenDataTable_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.Flaechenanteil_pzColumn.ColumnName) Then
            End If

        End Sub

    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblAnzAlleBADataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAnzAlleBARow)
        
        ''' <summary>
        ''' Two-column table holding IDHieb and a total count. No DataRelation ties it to tblKosten,
        ''' so matching rows by IDHieb is up to the caller.
        ''' </summary>
        Private columnIDHieb As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Bound to the Integer column Gesamt_Stck, ordinal 1, which is the second value taken by
        ''' AddtblAnzAlleBARow.
        ''' </summary>
        Private columnGesamt_Stck As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' TableName must be set before InitClass, because the dataset finds this table by name
            ' in InitVars.
            Me.TableName = "tblAnzAlleBA"
            ' BeginInit and EndInit bracket column creation here, as in tblKosten.
            Me.BeginInit
            ' InitClass builds both columns and binds both fields, so no InitVars call follows.
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps a plain table from a schema, copying only its settings. The source table must
        ''' belong to a DataSet, since table.DataSet is dereferenced below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The name is copied so that Merge matches this wrapper with the plain table of the
            ' same name.
            Me.TableName = table.TableName
            ' A setting equal to the dataset's is left unset, so the table keeps inheriting it.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their values, unlike the three
            ' settings compared above.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' Binds the two fields to the restored columns by name. A payload without a column
            ' named IDHieb leaves IDHiebColumn Nothing.
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the field set by InitClass or InitVars, so it is Nothing until one of them has
        ''' run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDHiebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDHieb
            End Get
        End Property
        
        ''' <summary>
        ''' Used by the Gesamt_Stck row property and its null helpers of this table only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gesamt_StckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGesamt_Stck
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Includes rows marked Deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default property, so table(0) returns the first row already typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblAnzAlleBARow
            Get
                ' The index is zero-based; a value outside 0 to Count-1 makes Rows throw.
                Return CType(Me.Rows(index),tblAnzAlleBARow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging before an add or change takes effect.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblAnzAlleBARowChanging As tblAnzAlleBARowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after an add, change, commit or rollback.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblAnzAlleBARowChanged As tblAnzAlleBARowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting before a row is marked Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblAnzAlleBARowDeleting As tblAnzAlleBARowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted after a row has been marked Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblAnzAlleBARowDeleted As tblAnzAlleBARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblAnzAlleBARow(ByVal row As tblAnzAlleBARow)
            ' The row must come from NewtblAnzAlleBARow of this table and must not already be
            ' added.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row from two Integers in one call and returns it attached. For example,
        ''' AddtblAnzAlleBARow(17, 240) yields a row with IDHieb 17 and Gesamt_Stck 240.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblAnzAlleBARow(ByVal IDHieb As Integer, ByVal Gesamt_Stck As Integer) As tblAnzAlleBARow
            ' The row comes from NewRowFromBuilder, so the cast holds. Both values start as
            ' DBNull.
            Dim rowtblAnzAlleBARow As tblAnzAlleBARow = CType(Me.NewRow,tblAnzAlleBARow)
            ' Values go in by position: IDHieb first, then Gesamt_Stck.
            Dim columnValuesArray() As Object = New Object() {IDHieb, Gesamt_Stck}
            ' Setting ItemArray on the detached row converts both values to the Integer column
            ' type, which they already have.
            rowtblAnzAlleBARow.ItemArray = columnValuesArray
            ' Adding raises the Changing and Changed events with action Add. Nothing checks
            ' whether the IDHieb already occurs in the table.
            Me.Rows.Add(rowtblAnzAlleBARow)
            Return rowtblAnzAlleBARow
        End Function
        
        ''' <summary>
        ''' Structure-only copy without rows. The result is a tblAnzAlleBADataTable created through
        ''' CreateInstance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The clone has the structure without rows, and InitVars binds its fields to its own
            ' columns.
            Dim cln As tblAnzAlleBADataTable = CType(MyBase.Clone,tblAnzAlleBADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Keeps the copies made by the base typed, the same as in tblKosten.
            Return New tblAnzAlleBADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Bound by name; a missing column leaves the field Nothing without any error.
            Me.columnIDHieb = MyBase.Columns("IDHieb")
            ' A second lookup, independent of the first.
            Me.columnGesamt_Stck = MyBase.Columns("Gesamt_Stck")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' No key is set, so several rows may share an IDHieb. In this table the column name
            ' and the member names are spelled alike.
            Me.columnIDHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' IDHieb becomes ordinal 0 and Gesamt_Stck ordinal 1, the order that
            ' AddtblAnzAlleBARow relies on.
            MyBase.Columns.Add(Me.columnIDHieb)
            Me.columnGesamt_Stck = New Global.System.Data.DataColumn("Gesamt_Stck", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGesamt_Stck)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblAnzAlleBARow() As tblAnzAlleBARow
            ' Returns a detached row with both values DBNull. It joins the table through
            ' AddtblAnzAlleBARow.
            Return CType(Me.NewRow,tblAnzAlleBARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row of this table is a tblAnzAlleBARow, which is why the casts in Item and the
            ' event methods succeed.
            Return New tblAnzAlleBARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Row type the base uses when it builds arrays of rows for this table.
            Return GetType(tblAnzAlleBARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first, then the typed event with the row cast to
            ' tblAnzAlleBARow.
            MyBase.OnRowChanged(e)
            RaiseEvent tblAnzAlleBARowChanged(Me, New tblAnzAlleBARowChangeEvent(CType(e.Row,tblAnzAlleBARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Raised before the change takes effect, and a handler that throws cancels it.
            RaiseEvent tblAnzAlleBARowChanging(Me, New tblAnzAlleBARowChangeEvent(CType(e.Row,tblAnzAlleBARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Raised after deletion, when the row is in the Deleted state. Its values can then be
            ' read only through DataRowVersion.Original.
            RaiseEvent tblAnzAlleBARowDeleted(Me, New tblAnzAlleBARowChangeEvent(CType(e.Row,tblAnzAlleBARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raised before deletion, and a handler that throws stops it.
            RaiseEvent tblAnzAlleBARowDeleting(Me, New tblAnzAlleBARowChangeEvent(CType(e.Row,tblAnzAlleBARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblAnzAlleBARow(ByVal row As tblAnzAlleBARow)
            ' Removes the row outright, as in tblKosten; no Deleted state is left behind.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider named in this class's XmlSchemaProviderAttribute. It builds the same
        ''' wildcard sequence and fixed attributes as the tblKosten provider.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' The throwaway dataset runs InitClass, so both tables are built even though this type
            ' describes only one of them.
            Dim ds As dsKostenSerie = New dsKostenSerie()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed table type name is what distinguishes this provider's type from the one
            ' for tblKosten.
            attribute2.FixedValue = "tblAnzAlleBADataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as in GetTypedDataSetSchema, applied to the dataset schema that
            ' this table belongs to.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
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
            ' Reached when no equal schema was found, so the dataset schema is added to this set
            ' once.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblKostenRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed parent table, cached at construction. Every property reaches its column through
        ''' this field rather than through the untyped Table property.
        ''' </summary>
        Private tabletblKosten As tblKostenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor ties the row to the builder's table, which is why Me.Table is
            ' already set on the next line.
            MyBase.New(rb)
            ' The cast always succeeds, because rows of this table are only built through
            ' NewRowFromBuilder. The cached table gives every property its column fields.
            Me.tabletblKosten = CType(Me.Table,tblKostenDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdHieb() As Integer
            Get
                ' Reading a DBNull field makes the cast throw InvalidCastException, which is
                ' rethrown here as StrongTypingException with a German message. Check IsIdHiebNull
                ' first. Every other property of this class follows the same pattern, except
                ' BetriebsKlasse.
                Try 
                    Return CType(Me(Me.tabletblKosten.IdHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Integer in the IDHieb column. On an attached row this raises the
                ' table's column and row change events.
                Me(Me.tabletblKosten.IdHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BaID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BaIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BaID in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                ' Takes a Short, so a wider value has to be narrowed by the caller. A value such
                ' as 40000 does not fit into a Short and fails before this setter runs.
                Me(Me.tabletblKosten.BaIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gesamt_Stck() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Gesamt_StckColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gesamt_Stck in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                ' Changes only this table. The Gesamt_Stck column of tblAnzAlleBA is not updated,
                ' because no relation links the two tables.
                Me(Me.tabletblKosten.Gesamt_StckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mBHDArith_cmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.mBHDArith_cmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mBHDArith_cmmR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.mBHDArith_cmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mBHDGrundfl_cmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.mBHDGrundfl_cmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mBHDGrundfl_cmmR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.mBHDGrundfl_cmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mHoehe_m() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.mHoehe_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mHoehe_m in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.mHoehe_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mVolVorrat_VfmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.mVolVorrat_VfmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mVolVorrat_VfmmR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.mVolVorrat_VfmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VolSorte_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.VolSorte_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VolSorte_EfmoR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.VolSorte_EfmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTeilarbeit() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.IDTeilarbeitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDTeilarbeit in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.IDTeilarbeitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TeilarbeitArtID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.TeilarbeitArtIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TeilarbeitArtID in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.TeilarbeitArtIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BerichtTABezeichnung() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BerichtTABezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BerichtTABezeichnung in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.BerichtTABezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TarifHerkunftID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.TarifHerkunftIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TarifHerkunftID in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.TarifHerkunftIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TarifID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.TarifIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TarifID in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.TarifIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TarifName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.TarifNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TarifName in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.TarifNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlaecheTeilarbeit_ha() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.FlaecheTeilarbeit_haColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FlaecheTeilarbeit_ha in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.FlaecheTeilarbeit_haColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Bearbeitet_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Bearbeitet_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bearbeitet_EfmoR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.Bearbeitet_EfmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Bearbeitet_EfmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Bearbeitet_EfmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bearbeitet_EfmmR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.Bearbeitet_EfmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Zeitaufwand_h() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Zeitaufwand_hColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Zeitaufwand_h in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.Zeitaufwand_hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Kostenart() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.KostenartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Kostenart in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.KostenartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Kosten_EUR() As Single
            Get
                Try 
                    ' Returns the stored Single, which can differ from the value written in its
                    ' last digits because of Single precision.
                    Return CType(Me(Me.tabletblKosten.Kosten_EURColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Kosten_EUR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                ' Stores a Single. For example, 1234.567 is held as 1234.5670166015625.
                Me(Me.tabletblKosten.Kosten_EURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VerdienstZeit_h() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.VerdienstZeit_hColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VerdienstZeit_h in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.VerdienstZeit_hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Verdienst_EUR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Verdienst_EURColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Verdienst_EUR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.Verdienst_EURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Rotte() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.RotteColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Rotte in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.RotteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Zeitgrad_pz() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Zeitgrad_pzColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Zeitgrad_pz in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.Zeitgrad_pzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BezugWert() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BezugWertColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BezugWert in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.BezugWertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BezugEinheit() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BezugEinheitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BezugEinheit in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.BezugEinheitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BezugSIeinheit() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BezugSIeinheitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BezugSIeinheit in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.BezugSIeinheitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHerkunft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.IDHerkunftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHerkunft in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.IDHerkunftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDFbNummer() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.IDFbNummerColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDFbNummer in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.IDFbNummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Jahr() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.JahrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Jahr in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                ' The column type sets the limit here: any value up to 32767 is accepted, and
                ' anything larger cannot be represented as a Short.
                Me(Me.tabletblKosten.JahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.HiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Hieb in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.HiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Variante() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.VarianteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Variante in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.VarianteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BetriebsKlasse() As String
            Get
                ' Unlike every other property here, BetriebsKlasse returns String.Empty for DBNull
                ' instead of throwing. A stored empty string and a missing value therefore read
                ' the same; only IsBetriebsKlasseNull tells them apart.
                If Me.IsBetriebsKlasseNull Then
                    Return String.Empty
                Else
                    ' Reached only when a value is present, so this cast never meets DBNull.
                    Return CType(Me(Me.tabletblKosten.BetriebsKlasseColumn),String)
                End If
            End Get
            Set
                ' Assigning String.Empty stores an empty string, not DBNull. Only
                ' SetBetriebsKlasseNull stores DBNull.
                Me(Me.tabletblKosten.BetriebsKlasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Revier() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.RevierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Revier in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.RevierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Distr() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.DistrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Distr in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.DistrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Abt() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.AbtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Abt in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.AbtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Be() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Be in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.BeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Teilflaeche() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.TeilflaecheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Teilflaeche in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.TeilflaecheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hiebsflaeche_ha() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Hiebsflaeche_haColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Hiebsflaeche_ha in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.Hiebsflaeche_haColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FaName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.FaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FaName in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.FaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FbName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.FbNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FbName in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.FbNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Baumart() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.BaumartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Baumart in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.BaumartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EHolzVol_SrmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.EHolzVol_SrmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EHolzVol_SrmmR in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblKosten.EHolzVol_SrmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Flaechenanteil_pz() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblKosten.Flaechenanteil_pzColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Flaechenanteil_pz in Tabelle tblKosten ist DBNull.", e)
                End Try
            End Get
            Set
                ' Setting this raises the table's ColumnChanging event, which the table class
                ' handles with a test on this column.
                Me(Me.tabletblKosten.Flaechenanteil_pzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIdHiebNull() As Boolean
            ' Checking this first is the only way to read IdHieb without risking
            ' StrongTypingException.
            Return Me.IsNull(Me.tabletblKosten.IdHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIdHiebNull()
            ' Stores DBNull. Afterwards the IdHieb getter throws until a value is set again.
            Me(Me.tabletblKosten.IdHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBaIDNull() As Boolean
            ' True after SetBaIDNull, for a new row whose BaID was never set, or when the value
            ' arrived as DBNull.
            Return Me.IsNull(Me.tabletblKosten.BaIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBaIDNull()
            ' Stores DBNull, after which the BaID getter throws until a value is assigned again.
            Me(Me.tabletblKosten.BaIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGesamt_StckNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Gesamt_StckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGesamt_StckNull()
            Me(Me.tabletblKosten.Gesamt_StckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmBHDArith_cmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.mBHDArith_cmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmBHDArith_cmmRNull()
            Me(Me.tabletblKosten.mBHDArith_cmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmBHDGrundfl_cmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.mBHDGrundfl_cmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmBHDGrundfl_cmmRNull()
            Me(Me.tabletblKosten.mBHDGrundfl_cmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmHoehe_mNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.mHoehe_mColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmHoehe_mNull()
            Me(Me.tabletblKosten.mHoehe_mColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmVolVorrat_VfmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.mVolVorrat_VfmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmVolVorrat_VfmmRNull()
            Me(Me.tabletblKosten.mVolVorrat_VfmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVolSorte_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.VolSorte_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVolSorte_EfmoRNull()
            Me(Me.tabletblKosten.VolSorte_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDTeilarbeitNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.IDTeilarbeitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDTeilarbeitNull()
            Me(Me.tabletblKosten.IDTeilarbeitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTeilarbeitArtIDNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.TeilarbeitArtIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTeilarbeitArtIDNull()
            Me(Me.tabletblKosten.TeilarbeitArtIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBerichtTABezeichnungNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.BerichtTABezeichnungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBerichtTABezeichnungNull()
            Me(Me.tabletblKosten.BerichtTABezeichnungColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTarifHerkunftIDNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.TarifHerkunftIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTarifHerkunftIDNull()
            Me(Me.tabletblKosten.TarifHerkunftIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTarifIDNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.TarifIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTarifIDNull()
            Me(Me.tabletblKosten.TarifIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTarifNameNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.TarifNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTarifNameNull()
            Me(Me.tabletblKosten.TarifNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlaecheTeilarbeit_haNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.FlaecheTeilarbeit_haColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlaecheTeilarbeit_haNull()
            Me(Me.tabletblKosten.FlaecheTeilarbeit_haColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBearbeitet_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Bearbeitet_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBearbeitet_EfmoRNull()
            Me(Me.tabletblKosten.Bearbeitet_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBearbeitet_EfmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Bearbeitet_EfmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBearbeitet_EfmmRNull()
            Me(Me.tabletblKosten.Bearbeitet_EfmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsZeitaufwand_hNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Zeitaufwand_hColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetZeitaufwand_hNull()
            Me(Me.tabletblKosten.Zeitaufwand_hColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsKostenartNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.KostenartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetKostenartNull()
            Me(Me.tabletblKosten.KostenartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsKosten_EURNull() As Boolean
            ' Test this before adding up Kosten_EUR over many rows. A single DBNull row makes the
            ' getter throw and stops the sum.
            Return Me.IsNull(Me.tabletblKosten.Kosten_EURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetKosten_EURNull()
            ' Stores DBNull, so this row then reports no cost value instead of zero.
            Me(Me.tabletblKosten.Kosten_EURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVerdienstZeit_hNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.VerdienstZeit_hColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVerdienstZeit_hNull()
            Me(Me.tabletblKosten.VerdienstZeit_hColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVerdienst_EURNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Verdienst_EURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVerdienst_EURNull()
            Me(Me.tabletblKosten.Verdienst_EURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRotteNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.RotteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRotteNull()
            Me(Me.tabletblKosten.RotteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsZeitgrad_pzNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Zeitgrad_pzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetZeitgrad_pzNull()
            Me(Me.tabletblKosten.Zeitgrad_pzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBezugWertNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.BezugWertColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBezugWertNull()
            Me(Me.tabletblKosten.BezugWertColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBezugEinheitNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.BezugEinheitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBezugEinheitNull()
            Me(Me.tabletblKosten.BezugEinheitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBezugSIeinheitNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.BezugSIeinheitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBezugSIeinheitNull()
            Me(Me.tabletblKosten.BezugSIeinheitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHerkunftNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.IDHerkunftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHerkunftNull()
            Me(Me.tabletblKosten.IDHerkunftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDFbNummerNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.IDFbNummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDFbNummerNull()
            Me(Me.tabletblKosten.IDFbNummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsJahrNull() As Boolean
            ' True when no year value is stored for this row.
            Return Me.IsNull(Me.tabletblKosten.JahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetJahrNull()
            Me(Me.tabletblKosten.JahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.HiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHiebNull()
            Me(Me.tabletblKosten.HiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVarianteNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.VarianteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVarianteNull()
            Me(Me.tabletblKosten.VarianteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBetriebsKlasseNull() As Boolean
            ' The only way to tell a missing Betriebsklasse from an empty one, because the getter
            ' returns String.Empty for both.
            Return Me.IsNull(Me.tabletblKosten.BetriebsKlasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBetriebsKlasseNull()
            ' Stores DBNull. The BetriebsKlasse getter then returns String.Empty rather than
            ' throwing.
            Me(Me.tabletblKosten.BetriebsKlasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRevierNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.RevierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRevierNull()
            Me(Me.tabletblKosten.RevierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDistrNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.DistrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDistrNull()
            Me(Me.tabletblKosten.DistrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAbtNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.AbtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAbtNull()
            Me(Me.tabletblKosten.AbtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBeNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.BeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBeNull()
            Me(Me.tabletblKosten.BeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTeilflaecheNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.TeilflaecheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTeilflaecheNull()
            Me(Me.tabletblKosten.TeilflaecheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHiebsflaeche_haNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Hiebsflaeche_haColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHiebsflaeche_haNull()
            Me(Me.tabletblKosten.Hiebsflaeche_haColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFaNameNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.FaNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFaNameNull()
            Me(Me.tabletblKosten.FaNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFbNameNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.FbNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFbNameNull()
            Me(Me.tabletblKosten.FbNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBaumartNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.BaumartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBaumartNull()
            Me(Me.tabletblKosten.BaumartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEHolzVol_SrmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.EHolzVol_SrmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEHolzVol_SrmmRNull()
            Me(Me.tabletblKosten.EHolzVol_SrmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlaechenanteil_pzNull() As Boolean
            Return Me.IsNull(Me.tabletblKosten.Flaechenanteil_pzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlaechenanteil_pzNull()
            Me(Me.tabletblKosten.Flaechenanteil_pzColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblAnzAlleBARow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed parent table, cached at construction for both column lookups.
        ''' </summary>
        Private tabletblAnzAlleBA As tblAnzAlleBADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor ties the row to the builder's table before the cast on the next
            ' line reads it.
            MyBase.New(rb)
            ' The cast succeeds because rows are only built through this table's
            ' NewRowFromBuilder.
            Me.tabletblAnzAlleBA = CType(Me.Table,tblAnzAlleBADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    ' DBNull here makes the getter throw StrongTypingException, so check
                    ' IsIDHiebNull first.
                    Return CType(Me(Me.tabletblAnzAlleBA.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblAnzAlleBA ist DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Integer in IDHieb. Several rows may carry the same value, because no
                ' key exists.
                Me(Me.tabletblAnzAlleBA.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gesamt_Stck() As Integer
            Get
                Try 
                    ' DBNull here makes the getter throw StrongTypingException, so check
                    ' IsGesamt_StckNull first.
                    Return CType(Me(Me.tabletblAnzAlleBA.Gesamt_StckColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gesamt_Stck in Tabelle tblAnzAlleBA ist DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the count. It is not checked against the matching rows of tblKosten.
                Me(Me.tabletblAnzAlleBA.Gesamt_StckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            ' True for a new row whose IDHieb was never set, or after SetIDHiebNull.
            Return Me.IsNull(Me.tabletblAnzAlleBA.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            ' Stores DBNull. The IDHieb getter throws until a new value is set.
            Me(Me.tabletblAnzAlleBA.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGesamt_StckNull() As Boolean
            ' True for a new row whose Gesamt_Stck was never set, or after SetGesamt_StckNull.
            Return Me.IsNull(Me.tabletblAnzAlleBA.Gesamt_StckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGesamt_StckNull()
            ' Stores DBNull, after which the Gesamt_Stck getter throws until a value is assigned
            ' again.
            Me(Me.tabletblAnzAlleBA.Gesamt_StckColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class tblKostenRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row and the action passed to the typed tblKosten row events. Both are fixed
        ''' when the object is constructed.
        ''' </summary>
        Private eventRow As tblKostenRow
        
        ''' <summary>
        ''' The action passed on from the table's override, such as Add, Change, Delete or Commit.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As tblKostenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Keeps a reference to the live row, so handlers see its current state rather than a
            ' snapshot.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As tblKostenRow
            Get
                ' The row that raised the event, already typed as tblKostenRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Lets handlers tell an Add from a Change or a Commit without examining RowState.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class tblAnzAlleBARowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row and the action passed to the typed tblAnzAlleBA row events. Both are fixed
        ''' when the object is constructed.
        ''' </summary>
        Private eventRow As tblAnzAlleBARow
        
        ''' <summary>
        ''' The action passed on from the tblAnzAlleBA table's override.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As tblAnzAlleBARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Keeps a reference to the live row, as in the tblKosten event class.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As tblAnzAlleBARow
            Get
                ' The row that raised the event, already typed as tblAnzAlleBARow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Lets handlers branch on the kind of change without inspecting the row itself.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
