Option Strict Off
Option Explicit On

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblStoffgehaltBaKompUngenutztDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblStoffgehaltBaKompUngenutztRow)
        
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
        Public ReadOnly Property GermBAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGermBA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblStoffgehaltBaKompUngenutztRow
            Get
                Return CType(Me.Rows(index),tblStoffgehaltBaKompUngenutztRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltBaKompUngenutztRowChanging As tblStoffgehaltBaKompUngenutztRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltBaKompUngenutztRowChanged As tblStoffgehaltBaKompUngenutztRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltBaKompUngenutztRowDeleting As tblStoffgehaltBaKompUngenutztRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblStoffgehaltBaKompUngenutztRowDeleted As tblStoffgehaltBaKompUngenutztRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblStoffgehaltBaKompUngenutztRow(ByVal row As tblStoffgehaltBaKompUngenutztRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblStoffgehaltBaKompUngenutztRow(ByVal IDHieb As Integer, ByVal IDBa As Short, ByVal IDKompartimentBericht As Integer, ByVal KompartimentBericht As String, ByVal BiomasseKomp_kg As Single, ByVal Gehalt_C_kg As Single, ByVal Gehalt_Ca_kg As Single, ByVal Gehalt_K_kg As Single, ByVal Gehalt_Mg_kg As Single, ByVal Gehalt_N_kg As Single, ByVal Gehalt_P_kg As Single, ByVal Gehalt_S_kg As Single, ByVal GermBA As String) As tblStoffgehaltBaKompUngenutztRow
            Dim rowtblStoffgehaltBaKompUngenutztRow As tblStoffgehaltBaKompUngenutztRow = CType(Me.NewRow,tblStoffgehaltBaKompUngenutztRow)
            Dim columnValuesArray() As Object = New Object() {IDHieb, IDBa, IDKompartimentBericht, KompartimentBericht, BiomasseKomp_kg, Gehalt_C_kg, Gehalt_Ca_kg, Gehalt_K_kg, Gehalt_Mg_kg, Gehalt_N_kg, Gehalt_P_kg, Gehalt_S_kg, GermBA}
            rowtblStoffgehaltBaKompUngenutztRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblStoffgehaltBaKompUngenutztRow)
            Return rowtblStoffgehaltBaKompUngenutztRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblStoffgehaltBaKompUngenutztDataTable = CType(MyBase.Clone,tblStoffgehaltBaKompUngenutztDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblStoffgehaltBaKompUngenutztDataTable()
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
        Public Function NewtblStoffgehaltBaKompUngenutztRow() As tblStoffgehaltBaKompUngenutztRow
            Return CType(Me.NewRow,tblStoffgehaltBaKompUngenutztRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblStoffgehaltBaKompUngenutztRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblStoffgehaltBaKompUngenutztRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblStoffgehaltBaKompUngenutztRowChangedEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompUngenutztRowChanged(Me, New tblStoffgehaltBaKompUngenutztRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompUngenutztRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblStoffgehaltBaKompUngenutztRowChangingEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompUngenutztRowChanging(Me, New tblStoffgehaltBaKompUngenutztRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompUngenutztRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblStoffgehaltBaKompUngenutztRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompUngenutztRowDeleted(Me, New tblStoffgehaltBaKompUngenutztRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompUngenutztRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblStoffgehaltBaKompUngenutztRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblStoffgehaltBaKompUngenutztRowDeleting(Me, New tblStoffgehaltBaKompUngenutztRowChangeEvent(CType(e.Row,tblStoffgehaltBaKompUngenutztRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblStoffgehaltBaKompUngenutztRow(ByVal row As tblStoffgehaltBaKompUngenutztRow)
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
            attribute2.FixedValue = "tblStoffgehaltBaKompUngenutztDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblHiebRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblHieb As tblHiebDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblHieb = CType(Me.Table,tblHiebDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Return CType(Me(Me.tabletblHieb.IDHiebColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHieb.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdHerkunft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.IdHerkunftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IdHerkunft in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.IdHerkunftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdFBNummer() As Integer
            Get
                Try 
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
                    Return CType(Me(Me.tabletblHieb.VarianteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Variante in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.VarianteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Betriebsklasse() As String
            Get
                Try 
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
        
    End Class
    
End Class
