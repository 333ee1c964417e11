Option Strict Off
Option Explicit On

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblStoffgehaltDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblStoffgehaltRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gewicht_tAtroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht_tAtro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gewicht_tAtro_oAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht_tAtro_oA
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
        Public ReadOnly Property Biomasse_oR_kgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBiomasse_oR_kg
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
        Public ReadOnly Property HStufeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStufeID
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblStoffgehaltRow
            Get
                Return CType(Me.Rows(index),tblStoffgehaltRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltRowChanging As tblStoffgehaltRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltRowChanged As tblStoffgehaltRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltRowDeleting As tblStoffgehaltRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltRowDeleted As tblStoffgehaltRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblStoffgehaltRow(ByVal row As tblStoffgehaltRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblStoffgehaltRow(ByVal IDHieb As Integer, ByVal IDBa As Short, ByVal IDKollektiv As Short, ByVal GermBA As String, ByVal IDLosNr As Short, ByVal Sortiment As String, ByVal HksSorteName As String, ByVal HKSSorteID As Short, ByVal Anzahl As Integer, ByVal mDm_cmoR As Single, ByVal Vol_EfmoR As Single, ByVal Vol_EfmmR As Single, ByVal Vol_SrmmR As Single, ByVal Gewicht_tAtro As Single, ByVal Gewicht_tAtro_oA As Single, ByVal Vol_VfmoR_oA As Single, ByVal Vol_VfmmR_oA As Single, ByVal Biomasse_mR_kg As Single, ByVal Biomasse_oR_kg As Single, ByVal FStufeID As Short, ByVal HStufeID As Short, ByVal mBHDArith_cmmR As Single, ByVal Gesamt_Stck As Integer, ByVal mVolVorrat_Vfm As Single, ByVal mVolNVDerb_EfmoR As Single) As tblStoffgehaltRow
            Dim rowtblStoffgehaltRow As tblStoffgehaltRow = CType(Me.NewRow,tblStoffgehaltRow)
            Dim columnValuesArray() As Object = New Object() {IDHieb, IDBa, IDKollektiv, GermBA, IDLosNr, Sortiment, HksSorteName, HKSSorteID, Anzahl, mDm_cmoR, Vol_EfmoR, Vol_EfmmR, Vol_SrmmR, Gewicht_tAtro, Gewicht_tAtro_oA, Vol_VfmoR_oA, Vol_VfmmR_oA, Biomasse_mR_kg, Biomasse_oR_kg, FStufeID, HStufeID, mBHDArith_cmmR, Gesamt_Stck, mVolVorrat_Vfm, mVolNVDerb_EfmoR}
            rowtblStoffgehaltRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblStoffgehaltRow)
            Return rowtblStoffgehaltRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblStoffgehaltDataTable = CType(MyBase.Clone,tblStoffgehaltDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblStoffgehaltDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDHieb = MyBase.Columns("IDHieb")
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnIDKollektiv = MyBase.Columns("IDKollektiv")
            Me.columnGermBA = MyBase.Columns("GermBA")
            Me.columnIDLosNr = MyBase.Columns("IDLosNr")
            Me.columnSortiment = MyBase.Columns("Sortiment")
            Me.columnHksSorteName = MyBase.Columns("HksSorteName")
            Me.columnHKSSorteID = MyBase.Columns("HKSSorteID")
            Me.columnAnzahl = MyBase.Columns("Anzahl")
            Me.columnmDm_cmoR = MyBase.Columns("mDm_cmoR")
            Me.columnVol_EfmoR = MyBase.Columns("Vol_EfmoR")
            Me.columnVol_EfmmR = MyBase.Columns("Vol_EfmmR")
            Me.columnVol_SrmmR = MyBase.Columns("Vol_SrmmR")
            Me.columnGewicht_tAtro = MyBase.Columns("Gewicht_tAtro")
            Me.columnGewicht_tAtro_oA = MyBase.Columns("Gewicht_tAtro_oA")
            Me.columnVol_VfmoR_oA = MyBase.Columns("Vol_VfmoR_oA")
            Me.columnVol_VfmmR_oA = MyBase.Columns("Vol_VfmmR_oA")
            Me.columnBiomasse_mR_kg = MyBase.Columns("Biomasse_mR_kg")
            Me.columnBiomasse_oR_kg = MyBase.Columns("Biomasse_oR_kg")
            Me.columnFStufeID = MyBase.Columns("FStufeID")
            Me.columnHStufeID = MyBase.Columns("HStufeID")
            Me.columnmBHDArith_cmmR = MyBase.Columns("mBHDArith_cmmR")
            Me.columnGesamt_Stck = MyBase.Columns("Gesamt_Stck")
            Me.columnmVolVorrat_Vfm = MyBase.Columns("mVolVorrat_Vfm")
            Me.columnmVolNVDerb_EfmoR = MyBase.Columns("mVolNVDerb_EfmoR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDHieb = New Global.System.Data.DataColumn("IDHieb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHieb)
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnIDKollektiv = New Global.System.Data.DataColumn("IDKollektiv", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDKollektiv)
            Me.columnGermBA = New Global.System.Data.DataColumn("GermBA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGermBA)
            Me.columnIDLosNr = New Global.System.Data.DataColumn("IDLosNr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLosNr)
            Me.columnSortiment = New Global.System.Data.DataColumn("Sortiment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortiment)
            Me.columnHksSorteName = New Global.System.Data.DataColumn("HksSorteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHksSorteName)
            Me.columnHKSSorteID = New Global.System.Data.DataColumn("HKSSorteID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHKSSorteID)
            Me.columnAnzahl = New Global.System.Data.DataColumn("Anzahl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnzahl)
            Me.columnmDm_cmoR = New Global.System.Data.DataColumn("mDm_cmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDm_cmoR)
            Me.columnVol_EfmoR = New Global.System.Data.DataColumn("Vol_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_EfmoR)
            Me.columnVol_EfmmR = New Global.System.Data.DataColumn("Vol_EfmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_EfmmR)
            Me.columnVol_SrmmR = New Global.System.Data.DataColumn("Vol_SrmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_SrmmR)
            Me.columnGewicht_tAtro = New Global.System.Data.DataColumn("Gewicht_tAtro", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGewicht_tAtro)
            Me.columnGewicht_tAtro_oA = New Global.System.Data.DataColumn("Gewicht_tAtro_oA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGewicht_tAtro_oA)
            Me.columnVol_VfmoR_oA = New Global.System.Data.DataColumn("Vol_VfmoR_oA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_VfmoR_oA)
            Me.columnVol_VfmmR_oA = New Global.System.Data.DataColumn("Vol_VfmmR_oA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol_VfmmR_oA)
            Me.columnBiomasse_mR_kg = New Global.System.Data.DataColumn("Biomasse_mR_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiomasse_mR_kg)
            Me.columnBiomasse_oR_kg = New Global.System.Data.DataColumn("Biomasse_oR_kg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiomasse_oR_kg)
            Me.columnFStufeID = New Global.System.Data.DataColumn("FStufeID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFStufeID)
            Me.columnHStufeID = New Global.System.Data.DataColumn("HStufeID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHStufeID)
            Me.columnmBHDArith_cmmR = New Global.System.Data.DataColumn("mBHDArith_cmmR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmBHDArith_cmmR)
            Me.columnGesamt_Stck = New Global.System.Data.DataColumn("Gesamt_Stck", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGesamt_Stck)
            Me.columnmVolVorrat_Vfm = New Global.System.Data.DataColumn("mVolVorrat_Vfm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVolVorrat_Vfm)
            Me.columnmVolNVDerb_EfmoR = New Global.System.Data.DataColumn("mVolNVDerb_EfmoR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVolNVDerb_EfmoR)
            Me.columnIDHieb.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblStoffgehaltRow() As tblStoffgehaltRow
            Return CType(Me.NewRow,tblStoffgehaltRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblStoffgehaltRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblStoffgehaltRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblStoffgehaltRowChanged(Me, New tblStoffgehaltRowChangeEvent(CType(e.Row,tblStoffgehaltRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblStoffgehaltRowChanging(Me, New tblStoffgehaltRowChangeEvent(CType(e.Row,tblStoffgehaltRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblStoffgehaltRowDeleted(Me, New tblStoffgehaltRowChangeEvent(CType(e.Row,tblStoffgehaltRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblStoffgehaltRowDeleting(Me, New tblStoffgehaltRowChangeEvent(CType(e.Row,tblStoffgehaltRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblStoffgehaltRow(ByVal row As tblStoffgehaltRow)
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
            attribute2.FixedValue = "tblStoffgehaltDataTable"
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
    Partial Public Class tblSortimentTypDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSortimentTypRow)
        
        Private columnIDHieb As Global.System.Data.DataColumn
        
        Private columnSortimentTyp As Global.System.Data.DataColumn
        
        Private columnSumVol_EfmmR As Global.System.Data.DataColumn
        
        Private columnSumVol_SrmmR As Global.System.Data.DataColumn
        
        Private columnSumBiomasse_mR_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_C_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_Ca_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_K_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_Mg_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_N_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_P_kg As Global.System.Data.DataColumn
        
        Private columnSumGehalt_S_kg As Global.System.Data.DataColumn
        
    End Class
    
End Class
