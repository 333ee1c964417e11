Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsStoffgehalt"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Private tabletblHieb As tblHiebDataTable
    
    Private tabletblStoffgehalt As tblStoffgehaltDataTable
    
    Private tabletblSortimentTyp As tblSortimentTypDataTable
    
    Private tabletblResBaHieb As tblResBaHiebDataTable
    
    Private tabletblResBaHiebStoffgehalt As tblResBaHiebStoffgehaltDataTable
    
    Private tabletblStoffgehaltBaKompartiment As tblStoffgehaltBaKompartimentDataTable
    
    Private tabletblSortimentSG As tblSortimentSGDataTable
    
    Private tabletblStoffgehaltBaKompUngenutzt As tblStoffgehaltBaKompUngenutztDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblHieb")) Is Nothing) Then
                MyBase.Tables.Add(New tblHiebDataTable(ds.Tables("tblHieb")))
            End If
            If (Not (ds.Tables("tblStoffgehalt")) Is Nothing) Then
                MyBase.Tables.Add(New tblStoffgehaltDataTable(ds.Tables("tblStoffgehalt")))
            End If
            If (Not (ds.Tables("tblSortimentTyp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSortimentTypDataTable(ds.Tables("tblSortimentTyp")))
            End If
            If (Not (ds.Tables("tblResBaHieb")) Is Nothing) Then
                MyBase.Tables.Add(New tblResBaHiebDataTable(ds.Tables("tblResBaHieb")))
            End If
            If (Not (ds.Tables("tblResBaHiebStoffgehalt")) Is Nothing) Then
                MyBase.Tables.Add(New tblResBaHiebStoffgehaltDataTable(ds.Tables("tblResBaHiebStoffgehalt")))
            End If
            If (Not (ds.Tables("tblStoffgehaltBaKompartiment")) Is Nothing) Then
                MyBase.Tables.Add(New tblStoffgehaltBaKompartimentDataTable(ds.Tables("tblStoffgehaltBaKompartiment")))
            End If
            If (Not (ds.Tables("tblSortimentSG")) Is Nothing) Then
                MyBase.Tables.Add(New tblSortimentSGDataTable(ds.Tables("tblSortimentSG")))
            End If
            If (Not (ds.Tables("tblStoffgehaltBaKompUngenutzt")) Is Nothing) Then
                MyBase.Tables.Add(New tblStoffgehaltBaKompUngenutztDataTable(ds.Tables("tblStoffgehaltBaKompUngenutzt")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblHieb() As tblHiebDataTable
        Get
            Return Me.tabletblHieb
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblStoffgehalt() As tblStoffgehaltDataTable
        Get
            Return Me.tabletblStoffgehalt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSortimentTyp() As tblSortimentTypDataTable
        Get
            Return Me.tabletblSortimentTyp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblResBaHieb() As tblResBaHiebDataTable
        Get
            Return Me.tabletblResBaHieb
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblResBaHiebStoffgehalt() As tblResBaHiebStoffgehaltDataTable
        Get
            Return Me.tabletblResBaHiebStoffgehalt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblStoffgehaltBaKompartiment() As tblStoffgehaltBaKompartimentDataTable
        Get
            Return Me.tabletblStoffgehaltBaKompartiment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSortimentSG() As tblSortimentSGDataTable
        Get
            Return Me.tabletblSortimentSG
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblStoffgehaltBaKompUngenutzt() As tblStoffgehaltBaKompUngenutztDataTable
        Get
            Return Me.tabletblStoffgehaltBaKompUngenutzt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsStoffgehalt = CType(MyBase.Clone,dsStoffgehalt)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblHieb")) Is Nothing) Then
                MyBase.Tables.Add(New tblHiebDataTable(ds.Tables("tblHieb")))
            End If
            If (Not (ds.Tables("tblStoffgehalt")) Is Nothing) Then
                MyBase.Tables.Add(New tblStoffgehaltDataTable(ds.Tables("tblStoffgehalt")))
            End If
            If (Not (ds.Tables("tblSortimentTyp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSortimentTypDataTable(ds.Tables("tblSortimentTyp")))
            End If
            If (Not (ds.Tables("tblResBaHieb")) Is Nothing) Then
                MyBase.Tables.Add(New tblResBaHiebDataTable(ds.Tables("tblResBaHieb")))
            End If
            If (Not (ds.Tables("tblResBaHiebStoffgehalt")) Is Nothing) Then
                MyBase.Tables.Add(New tblResBaHiebStoffgehaltDataTable(ds.Tables("tblResBaHiebStoffgehalt")))
            End If
            If (Not (ds.Tables("tblStoffgehaltBaKompartiment")) Is Nothing) Then
                MyBase.Tables.Add(New tblStoffgehaltBaKompartimentDataTable(ds.Tables("tblStoffgehaltBaKompartiment")))
            End If
            If (Not (ds.Tables("tblSortimentSG")) Is Nothing) Then
                MyBase.Tables.Add(New tblSortimentSGDataTable(ds.Tables("tblSortimentSG")))
            End If
            If (Not (ds.Tables("tblStoffgehaltBaKompUngenutzt")) Is Nothing) Then
                MyBase.Tables.Add(New tblStoffgehaltBaKompUngenutztDataTable(ds.Tables("tblStoffgehaltBaKompUngenutzt")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblHieb = CType(MyBase.Tables("tblHieb"),tblHiebDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblHieb) Is Nothing) Then
                Me.tabletblHieb.InitVars
            End If
        End If
        Me.tabletblStoffgehalt = CType(MyBase.Tables("tblStoffgehalt"),tblStoffgehaltDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblStoffgehalt) Is Nothing) Then
                Me.tabletblStoffgehalt.InitVars
            End If
        End If
        Me.tabletblSortimentTyp = CType(MyBase.Tables("tblSortimentTyp"),tblSortimentTypDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSortimentTyp) Is Nothing) Then
                Me.tabletblSortimentTyp.InitVars
            End If
        End If
        Me.tabletblResBaHieb = CType(MyBase.Tables("tblResBaHieb"),tblResBaHiebDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblResBaHieb) Is Nothing) Then
                Me.tabletblResBaHieb.InitVars
            End If
        End If
        Me.tabletblResBaHiebStoffgehalt = CType(MyBase.Tables("tblResBaHiebStoffgehalt"),tblResBaHiebStoffgehaltDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblResBaHiebStoffgehalt) Is Nothing) Then
                Me.tabletblResBaHiebStoffgehalt.InitVars
            End If
        End If
        Me.tabletblStoffgehaltBaKompartiment = CType(MyBase.Tables("tblStoffgehaltBaKompartiment"),tblStoffgehaltBaKompartimentDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblStoffgehaltBaKompartiment) Is Nothing) Then
                Me.tabletblStoffgehaltBaKompartiment.InitVars
            End If
        End If
        Me.tabletblSortimentSG = CType(MyBase.Tables("tblSortimentSG"),tblSortimentSGDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSortimentSG) Is Nothing) Then
                Me.tabletblSortimentSG.InitVars
            End If
        End If
        Me.tabletblStoffgehaltBaKompUngenutzt = CType(MyBase.Tables("tblStoffgehaltBaKompUngenutzt"),tblStoffgehaltBaKompUngenutztDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblStoffgehaltBaKompUngenutzt) Is Nothing) Then
                Me.tabletblStoffgehaltBaKompUngenutzt.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsStoffgehalt"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet5.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblHieb = New tblHiebDataTable()
        MyBase.Tables.Add(Me.tabletblHieb)
        Me.tabletblStoffgehalt = New tblStoffgehaltDataTable()
        MyBase.Tables.Add(Me.tabletblStoffgehalt)
        Me.tabletblSortimentTyp = New tblSortimentTypDataTable()
        MyBase.Tables.Add(Me.tabletblSortimentTyp)
        Me.tabletblResBaHieb = New tblResBaHiebDataTable()
        MyBase.Tables.Add(Me.tabletblResBaHieb)
        Me.tabletblResBaHiebStoffgehalt = New tblResBaHiebStoffgehaltDataTable()
        MyBase.Tables.Add(Me.tabletblResBaHiebStoffgehalt)
        Me.tabletblStoffgehaltBaKompartiment = New tblStoffgehaltBaKompartimentDataTable()
        MyBase.Tables.Add(Me.tabletblStoffgehaltBaKompartiment)
        Me.tabletblSortimentSG = New tblSortimentSGDataTable()
        MyBase.Tables.Add(Me.tabletblSortimentSG)
        Me.tabletblStoffgehaltBaKompUngenutzt = New tblStoffgehaltBaKompUngenutztDataTable()
        MyBase.Tables.Add(Me.tabletblStoffgehaltBaKompUngenutzt)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblHieb() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblStoffgehalt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblSortimentTyp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblResBaHieb() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblResBaHiebStoffgehalt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblStoffgehaltBaKompartiment() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblSortimentSG() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializetblStoffgehaltBaKompUngenutzt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsStoffgehalt = New dsStoffgehalt()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblHiebDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHiebRow)
        
        Private columnIDHieb As Global.System.Data.DataColumn
        
        Private columnIdHerkunft As Global.System.Data.DataColumn
        
        Private columnIdFBNummer As Global.System.Data.DataColumn
        
        Private columnHieb As Global.System.Data.DataColumn
        
        Private columnVariante As Global.System.Data.DataColumn
        
        Private columnBetriebsklasse As Global.System.Data.DataColumn
        
        Private columnRevier As Global.System.Data.DataColumn
        
        Private columnDistr As Global.System.Data.DataColumn
        
        Private columnAbt As Global.System.Data.DataColumn
        
        Private columnBe As Global.System.Data.DataColumn
        
        Private columnTeilflaeche As Global.System.Data.DataColumn
        
        Private columnHiebsflaeche_ha As Global.System.Data.DataColumn
        
        Private columnJahr As Global.System.Data.DataColumn
        
        Private columnFaName As Global.System.Data.DataColumn
        
        Private columnFbName As Global.System.Data.DataColumn
        
        Private columnFlagEnergieHolz As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHieb"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDHiebColumn() As Global.System.Data.DataColumn
            Get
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowChanging As tblHiebRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowChanged As tblHiebRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowDeleting As tblHiebRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblHiebRowDeleted As tblHiebRowChangeEventHandler
        
    End Class
    
End Class
