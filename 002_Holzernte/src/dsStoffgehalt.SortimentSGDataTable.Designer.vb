Option Strict Off
Option Explicit On

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSortimentSGDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSortimentSGRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortimentSGRowChanging As tblSortimentSGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortimentSGRowChanged As tblSortimentSGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortimentSGRowDeleting As tblSortimentSGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblSortimentSGRowDeleted As tblSortimentSGRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblSortimentSGRow(ByVal row As tblSortimentSGRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblSortimentSGRow(ByVal IDHieb As Integer, ByVal IDLosNr As Short, ByVal IDBa As Short, ByVal Vol_EfmoR As Single, ByVal Vol_EfmmR As Single, ByVal Vol_SrmmR As Single, ByVal Vol_VfmmR_oA As Single, ByVal Biomasse_mR_kg As Single, ByVal Gehalt_C_kg As Single, ByVal Gehalt_Ca_kg As Single, ByVal Gehalt_K_kg As Single, ByVal Gehalt_Mg_kg As Single, ByVal Gehalt_N_kg As Single, ByVal Gehalt_P_kg As Single, ByVal Gehalt_S_kg As Single, ByVal FlagStofflichesSortiment As Boolean, ByVal FlagEnergetischesSortiment As Boolean, ByVal FlagUngenutzt As Boolean, ByVal Sortiment As String, ByVal GermBA As String, ByVal Vol_VfmoR_oA As Single) As tblSortimentSGRow
            Dim rowtblSortimentSGRow As tblSortimentSGRow = CType(Me.NewRow,tblSortimentSGRow)
            Dim columnValuesArray() As Object = New Object() {IDHieb, IDLosNr, IDBa, Vol_EfmoR, Vol_EfmmR, Vol_SrmmR, Vol_VfmmR_oA, Biomasse_mR_kg, Gehalt_C_kg, Gehalt_Ca_kg, Gehalt_K_kg, Gehalt_Mg_kg, Gehalt_N_kg, Gehalt_P_kg, Gehalt_S_kg, FlagStofflichesSortiment, FlagEnergetischesSortiment, FlagUngenutzt, Sortiment, GermBA, Vol_VfmoR_oA}
            rowtblSortimentSGRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSortimentSGRow)
            Return rowtblSortimentSGRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSortimentSGDataTable = CType(MyBase.Clone,tblSortimentSGDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSortimentSGDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDHieb = MyBase.Columns("IDHieb")
            Me.columnIDLosNr = MyBase.Columns("IDLosNr")
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnVol_EfmoR = MyBase.Columns("Vol_EfmoR")
            Me.columnVol_EfmmR = MyBase.Columns("Vol_EfmmR")
            Me.columnVol_SrmmR = MyBase.Columns("Vol_SrmmR")
            Me.columnVol_VfmmR_oA = MyBase.Columns("Vol_VfmmR_oA")
            Me.columnBiomasse_mR_kg = MyBase.Columns("Biomasse_mR_kg")
            Me.columnGehalt_C_kg = MyBase.Columns("Gehalt_C_kg")
            Me.columnGehalt_Ca_kg = MyBase.Columns("Gehalt_Ca_kg")
            Me.columnGehalt_K_kg = MyBase.Columns("Gehalt_K_kg")
            Me.columnGehalt_Mg_kg = MyBase.Columns("Gehalt_Mg_kg")
            Me.columnGehalt_N_kg = MyBase.Columns("Gehalt_N_kg")
            Me.columnGehalt_P_kg = MyBase.Columns("Gehalt_P_kg")
            Me.columnGehalt_S_kg = MyBase.Columns("Gehalt_S_kg")
            Me.columnFlagStofflichesSortiment = MyBase.Columns("FlagStofflichesSortiment")
            Me.columnFlagEnergetischesSortiment = MyBase.Columns("FlagEnergetischesSortiment")
            Me.columnFlagUngenutzt = MyBase.Columns("FlagUngenutzt")
            Me.columnSortiment = MyBase.Columns("Sortiment")
            Me.columnGermBA = MyBase.Columns("GermBA")
            Me.columnVol_VfmoR_oA = MyBase.Columns("Vol_VfmoR_oA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHieb)
            Me.columnIDLosNr = New Global.System.Data.DataColumn("IDLosNr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLosNr)
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnVol_EfmoR = New Global.System.Data.DataColumn("Vol_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_EfmoR)
            Me.columnVol_EfmmR = New Global.System.Data.DataColumn("Vol_EfmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_EfmmR)
            Me.columnVol_SrmmR = New Global.System.Data.DataColumn("Vol_SrmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_SrmmR)
            Me.columnVol_VfmmR_oA = New Global.System.Data.DataColumn("Vol_VfmmR_oA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_VfmmR_oA)
            Me.columnBiomasse_mR_kg = New Global.System.Data.DataColumn("Biomasse_mR_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiomasse_mR_kg)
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
            Me.columnFlagStofflichesSortiment = New Global.System.Data.DataColumn("FlagStofflichesSortiment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagStofflichesSortiment)
            Me.columnFlagEnergetischesSortiment = New Global.System.Data.DataColumn("FlagEnergetischesSortiment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagEnergetischesSortiment)
            Me.columnFlagUngenutzt = New Global.System.Data.DataColumn("FlagUngenutzt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUngenutzt)
            Me.columnSortiment = New Global.System.Data.DataColumn("Sortiment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortiment)
            Me.columnGermBA = New Global.System.Data.DataColumn("GermBA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGermBA)
            Me.columnVol_VfmoR_oA = New Global.System.Data.DataColumn("Vol_VfmoR_oA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_VfmoR_oA)
            Me.columnIDBa.Caption = "SortimentTyp"
            Me.columnVol_EfmmR.Caption = "SumVol_EfmmR"
            Me.columnVol_SrmmR.Caption = "SumVol_SrmmR"
            Me.columnBiomasse_mR_kg.Caption = "SumBiomasse_mR_kg"
            Me.columnGehalt_C_kg.Caption = "SumGehalt_C_kg"
            Me.columnGehalt_Ca_kg.Caption = "SumGehalt_Ca_kg"
            Me.columnGehalt_K_kg.Caption = "SumGehalt_K_kg"
            Me.columnGehalt_Mg_kg.Caption = "SumGehalt_Mg_kg"
            Me.columnGehalt_N_kg.Caption = "SumGehalt_N_kg"
            Me.columnGehalt_P_kg.Caption = "SumGehalt_P_kg"
            Me.columnGehalt_S_kg.Caption = "SumGehalt_S_kg"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblSortimentSGRow() As tblSortimentSGRow
            Return CType(Me.NewRow,tblSortimentSGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSortimentSGRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSortimentSGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSortimentSGRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSortimentSGRowChanged(Me, New tblSortimentSGRowChangeEvent(CType(e.Row,tblSortimentSGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSortimentSGRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSortimentSGRowChanging(Me, New tblSortimentSGRowChangeEvent(CType(e.Row,tblSortimentSGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSortimentSGRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSortimentSGRowDeleted(Me, New tblSortimentSGRowChangeEvent(CType(e.Row,tblSortimentSGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSortimentSGRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSortimentSGRowDeleting(Me, New tblSortimentSGRowChangeEvent(CType(e.Row,tblSortimentSGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblSortimentSGRow(ByVal row As tblSortimentSGRow)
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
            attribute2.FixedValue = "tblSortimentSGDataTable"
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
    Partial Public Class tblStoffgehaltBaKompUngenutztDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblStoffgehaltBaKompUngenutztRow)
        
        Private columnIDHieb As Global.System.Data.DataColumn
        
        Private columnIDBa As Global.System.Data.DataColumn
        
        Private columnIDKompartimentBericht As Global.System.Data.DataColumn
        
        Private columnKompartimentBericht As Global.System.Data.DataColumn
        
        Private columnBiomasseKomp_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_C_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_Ca_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_K_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_Mg_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_N_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_P_kg As Global.System.Data.DataColumn
        
        Private columnGehalt_S_kg As Global.System.Data.DataColumn
        
        Private columnGermBA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblStoffgehaltBaKompUngenutzt"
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
        Public ReadOnly Property IDBaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDKompartimentBerichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDKompartimentBericht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property KompartimentBerichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKompartimentBericht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BiomasseKomp_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBiomasseKomp_kg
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
        
    End Class
    
End Class
