Option Strict Off
Option Explicit On

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblStoffgehaltBaKompartimentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblStoffgehaltBaKompartimentRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltBaKompartimentRowDeleting As tblStoffgehaltBaKompartimentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltBaKompartimentRowDeleted As tblStoffgehaltBaKompartimentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblStoffgehaltBaKompartimentRow(ByVal row As tblStoffgehaltBaKompartimentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblStoffgehaltBaKompartimentRow(ByVal IDHieb As Integer, ByVal IDBa As Short, ByVal IDKompartimentBericht As Integer, ByVal KompartimentBericht As String, ByVal BiomasseKomp_kg As Single, ByVal Gehalt_C_kg As Single, ByVal Gehalt_Ca_kg As Single, ByVal Gehalt_K_kg As Single, ByVal Gehalt_Mg_kg As Single, ByVal Gehalt_N_kg As Single, ByVal Gehalt_P_kg As Single, ByVal Gehalt_S_kg As Single, ByVal GermBA As String) As tblStoffgehaltBaKompartimentRow
            Dim rowtblStoffgehaltBaKompartimentRow As tblStoffgehaltBaKompartimentRow = CType(Me.NewRow,tblStoffgehaltBaKompartimentRow)
            Dim columnValuesArray() As Object = New Object() {IDHieb, IDBa, IDKompartimentBericht, KompartimentBericht, BiomasseKomp_kg, Gehalt_C_kg, Gehalt_Ca_kg, Gehalt_K_kg, Gehalt_Mg_kg, Gehalt_N_kg, Gehalt_P_kg, Gehalt_S_kg, GermBA}
            rowtblStoffgehaltBaKompartimentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblStoffgehaltBaKompartimentRow)
            Return rowtblStoffgehaltBaKompartimentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblStoffgehaltBaKompartimentDataTable = CType(MyBase.Clone,tblStoffgehaltBaKompartimentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblStoffgehaltBaKompartimentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDHieb = MyBase.Columns("IDHieb")
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnIDKompartimentBericht = MyBase.Columns("IDKompartimentBericht")
            Me.columnKompartimentBericht = MyBase.Columns("KompartimentBericht")
            Me.columnBiomasseKomp_kg = MyBase.Columns("BiomasseKomp_kg")
            Me.columnGehalt_C_kg = MyBase.Columns("Gehalt_C_kg")
            Me.columnGehalt_Ca_kg = MyBase.Columns("Gehalt_Ca_kg")
            Me.columnGehalt_K_kg = MyBase.Columns("Gehalt_K_kg")
            Me.columnGehalt_Mg_kg = MyBase.Columns("Gehalt_Mg_kg")
            Me.columnGehalt_N_kg = MyBase.Columns("Gehalt_N_kg")
            Me.columnGehalt_P_kg = MyBase.Columns("Gehalt_P_kg")
            Me.columnGehalt_S_kg = MyBase.Columns("Gehalt_S_kg")
            Me.columnGermBA = MyBase.Columns("GermBA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHieb)
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnIDKompartimentBericht = New Global.System.Data.DataColumn("IDKompartimentBericht", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDKompartimentBericht)
            Me.columnKompartimentBericht = New Global.System.Data.DataColumn("KompartimentBericht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKompartimentBericht)
            Me.columnBiomasseKomp_kg = New Global.System.Data.DataColumn("BiomasseKomp_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiomasseKomp_kg)
            Me.columnGehalt_C_kg = New Global.System.Data.DataColumn("Gehalt_C_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_C_kg)
            Me.columnGehalt_Ca_kg = New Global.System.Data.DataColumn("Gehalt_Ca_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_Ca_kg)
            Me.columnGehalt_K_kg = New Global.System.Data.DataColumn("Gehalt_K_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_K_kg)
            Me.columnGehalt_Mg_kg = New Global.System.Data.DataColumn("Gehalt_Mg_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_Mg_kg)
            Me.columnGehalt_N_kg = New Global.System.Data.DataColumn("Gehalt_N_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_N_kg)
            Me.columnGehalt_P_kg = New Global.System.Data.DataColumn("Gehalt_P_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_P_kg)
            Me.columnGehalt_S_kg = New Global.System.Data.DataColumn("Gehalt_S_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGehalt_S_kg)
            Me.columnGermBA = New Global.System.Data.DataColumn("GermBA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGermBA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblStoffgehaltBaKompartimentRow() As tblStoffgehaltBaKompartimentRow
            Return CType(Me.NewRow,tblStoffgehaltBaKompartimentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblStoffgehaltBaKompartimentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblStoffgehaltBaKompartimentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblStoffgehaltBaKompartimentRowChangedEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompartimentRowChanged(Me, New tblStoffgehaltBaKompartimentRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompartimentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblStoffgehaltBaKompartimentRowChangingEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompartimentRowChanging(Me, New tblStoffgehaltBaKompartimentRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompartimentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblStoffgehaltBaKompartimentRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompartimentRowDeleted(Me, New tblStoffgehaltBaKompartimentRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompartimentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblStoffgehaltBaKompartimentRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompartimentRowDeleting(Me, New tblStoffgehaltBaKompartimentRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompartimentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblStoffgehaltBaKompartimentRow(ByVal row As tblStoffgehaltBaKompartimentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsStoffgehalt = New dsStoffgehalt()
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
            attribute2.FixedValue = "tblStoffgehaltBaKompartimentDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblSortimentSGDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSortimentSGRow)
        
        Private columnIDHieb As Global.System.Data.DataColumn
        
        Private columnIDLosNr As Global.System.Data.DataColumn
        
        Private columnIDBa As Global.System.Data.DataColumn
        
        Private columnVol_EfmoR As Global.System.Data.DataColumn
        
        Private columnVol_EfmmR As Global.System.Data.DataColumn
        
        Private columnVol_SrmmR As Global.System.Data.DataColumn
        
        Private columnVol_VfmmR_oA As Global.System.Data.DataColumn
        
        Private columnBiomasse_mR_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_C_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_Ca_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_K_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_Mg_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_N_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_P_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_S_kg As Global.System.Data.DataColumn
        
        Private columnFlagStofflichesSortiment As Global.System.Data.DataColumn
        
        Private columnFlagEnergetischesSortiment As Global.System.Data.DataColumn
        
        Private columnFlagUngenutzt As Global.System.Data.DataColumn
        
        Private columnSortiment As Global.System.Data.DataColumn
        
        Private columnGermBA As Global.System.Data.DataColumn
        
        Private columnVol_VfmoR_oA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSortimentSG"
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
        Public ReadOnly Property IDLosNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLosNr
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
        Public ReadOnly Property Vol_EfmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_EfmoR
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
        Public ReadOnly Property Vol_SrmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_SrmmR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_VfmmR_oAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_VfmmR_oA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Biomasse_mR_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBiomasse_mR_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_C_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_C_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_Ca_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_Ca_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_K_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_K_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_Mg_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_Mg_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_N_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_N_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_P_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_P_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gehalt_S_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGehalt_S_kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagStofflichesSortimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagStofflichesSortiment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagEnergetischesSortimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagEnergetischesSortiment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagUngenutztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagUngenutzt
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
        Public ReadOnly Property GermBAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGermBA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vol_VfmoR_oAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol_VfmoR_oA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSortimentSGRow
            Get
                Return CType(Me.Rows(index),tblSortimentSGRow)
            End Get
        End Property
        
    End Class
    
End Class
