Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Def1BaZuordnungDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDBa As Global.System.Data.DataColumn
        
        Private columnBaumart As Global.System.Data.DataColumn
        
        Private columnNbLb As Global.System.Data.DataColumn
        
        Private columnKrone As Global.System.Data.DataColumn
        
        Private columnBDAT As Global.System.Data.DataColumn
        
        Private columnHoehenkurve As Global.System.Data.DataColumn
        
        Private columnBHDKurve As Global.System.Data.DataColumn
        
        Private columnMesszahl As Global.System.Data.DataColumn
        
        Private columnEST1 As Global.System.Data.DataColumn
        
        Private columnEST2 As Global.System.Data.DataColumn
        
        Private columnGewicht As Global.System.Data.DataColumn
        
        Private columnmRdmBHD As Global.System.Data.DataColumn
        
        Private columnEHolz As Global.System.Data.DataColumn
        
        Private columnFormigkeit As Global.System.Data.DataColumn
        
        Private columnSchaftform As Global.System.Data.DataColumn
        
        Private columnAufarbeitungZopf As Global.System.Data.DataColumn
        
        Private columnNVDerbholz As Global.System.Data.DataColumn
        
        Private columnAstdurchmesser As Global.System.Data.DataColumn
        
        Private columnHoehenstufe As Global.System.Data.DataColumn
        
        Private columnRinde As Global.System.Data.DataColumn
        
        Public Event Def1BaZuordnungRowDeleted As Def1BaZuordnungRowChangeEventHandler
        
        Public Event Def1BaZuordnungRowDeleting As Def1BaZuordnungRowChangeEventHandler
        
        Public Overloads Sub AddDef1BaZuordnungRow(ByVal row As Def1BaZuordnungRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddDef1BaZuordnungRow( _
                        ByVal IDBa As Short,  _
                        ByVal Baumart As String,  _
                        ByVal NbLb As Short,  _
                        ByVal Krone As Boolean,  _
                        ByVal BDAT As Short,  _
                        ByVal Hoehenkurve As Short,  _
                        ByVal BHDKurve As Short,  _
                        ByVal Messzahl As Short,  _
                        ByVal EST1 As Short,  _
                        ByVal EST2 As Short,  _
                        ByVal Gewicht As Short,  _
                        ByVal mRdmBHD As Short,  _
                        ByVal EHolz As Short,  _
                        ByVal Formigkeit As Short,  _
                        ByVal Schaftform As Short,  _
                        ByVal AufarbeitungZopf As Short,  _
                        ByVal NVDerbholz As Short,  _
                        ByVal Astdurchmesser As Short,  _
                        ByVal Hoehenstufe As Short,  _
                        ByVal Rinde As Short) As Def1BaZuordnungRow
            Dim rowDef1BaZuordnungRow As Def1BaZuordnungRow = CType(Me.NewRow,Def1BaZuordnungRow)
            rowDef1BaZuordnungRow.ItemArray = New Object() {IDBa, Baumart, NbLb, Krone, BDAT, Hoehenkurve, BHDKurve, Messzahl, EST1, EST2, Gewicht, mRdmBHD, EHolz, Formigkeit, Schaftform, AufarbeitungZopf, NVDerbholz, Astdurchmesser, Hoehenstufe, Rinde}
            Me.Rows.Add(rowDef1BaZuordnungRow)
            Return rowDef1BaZuordnungRow
        End Function
        
        Public Function FindByIDBa(ByVal IDBa As Short) As Def1BaZuordnungRow
            Return CType(Me.Rows.Find(New Object() {IDBa}),Def1BaZuordnungRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1BaZuordnungDataTable = CType(MyBase.Clone,Def1BaZuordnungDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1BaZuordnungDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnIDBa = Me.Columns("IDBa")
            Me.columnBaumart = Me.Columns("Baumart")
            Me.columnNbLb = Me.Columns("NbLb")
            Me.columnKrone = Me.Columns("Krone")
            Me.columnBDAT = Me.Columns("BDAT")
            Me.columnHoehenkurve = Me.Columns("Hoehenkurve")
            Me.columnBHDKurve = Me.Columns("BHDKurve")
            Me.columnMesszahl = Me.Columns("Messzahl")
            Me.columnEST1 = Me.Columns("EST1")
            Me.columnEST2 = Me.Columns("EST2")
            Me.columnGewicht = Me.Columns("Gewicht")
            Me.columnmRdmBHD = Me.Columns("mRdmBHD")
            Me.columnEHolz = Me.Columns("EHolz")
            Me.columnFormigkeit = Me.Columns("Formigkeit")
            Me.columnSchaftform = Me.Columns("Schaftform")
            Me.columnAufarbeitungZopf = Me.Columns("AufarbeitungZopf")
            Me.columnNVDerbholz = Me.Columns("NVDerbholz")
            Me.columnAstdurchmesser = Me.Columns("Astdurchmesser")
            Me.columnHoehenstufe = Me.Columns("Hoehenstufe")
            Me.columnRinde = Me.Columns("Rinde")
        End Sub
        
        Private Sub InitClass()
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBa)
            Me.columnBaumart = New Global.System.Data.DataColumn("Baumart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBaumart)
            Me.columnNbLb = New Global.System.Data.DataColumn("NbLb", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNbLb)
            Me.columnKrone = New Global.System.Data.DataColumn("Krone", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKrone)
            Me.columnBDAT = New Global.System.Data.DataColumn("BDAT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBDAT)
            Me.columnHoehenkurve = New Global.System.Data.DataColumn("Hoehenkurve", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHoehenkurve)
            Me.columnBHDKurve = New Global.System.Data.DataColumn("BHDKurve", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBHDKurve)
            Me.columnMesszahl = New Global.System.Data.DataColumn("Messzahl", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMesszahl)
            Me.columnEST1 = New Global.System.Data.DataColumn("EST1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEST1)
            Me.columnEST2 = New Global.System.Data.DataColumn("EST2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEST2)
            Me.columnGewicht = New Global.System.Data.DataColumn("Gewicht", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGewicht)
            Me.columnmRdmBHD = New Global.System.Data.DataColumn("mRdmBHD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnmRdmBHD)
            Me.columnEHolz = New Global.System.Data.DataColumn("EHolz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEHolz)
            Me.columnFormigkeit = New Global.System.Data.DataColumn("Formigkeit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFormigkeit)
            Me.columnSchaftform = New Global.System.Data.DataColumn("Schaftform", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSchaftform)
            Me.columnAufarbeitungZopf = New Global.System.Data.DataColumn("AufarbeitungZopf", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAufarbeitungZopf)
            Me.columnNVDerbholz = New Global.System.Data.DataColumn("NVDerbholz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNVDerbholz)
            Me.columnAstdurchmesser = New Global.System.Data.DataColumn("Astdurchmesser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAstdurchmesser)
            Me.columnHoehenstufe = New Global.System.Data.DataColumn("Hoehenstufe", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHoehenstufe)
            Me.columnRinde = New Global.System.Data.DataColumn("Rinde", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRinde)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBa}, true))
            Me.columnIDBa.AllowDBNull = false
            Me.columnIDBa.Unique = true
        End Sub
        
        Public Function NewDef1BaZuordnungRow() As Def1BaZuordnungRow
            Return CType(Me.NewRow,Def1BaZuordnungRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1BaZuordnungRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1BaZuordnungRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1BaZuordnungRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowChanged(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1BaZuordnungRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowChanging(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1BaZuordnungRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowDeleted(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1BaZuordnungRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowDeleting(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveDef1BaZuordnungRow(ByVal row As Def1BaZuordnungRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Def1BaZuordnungRow
        Inherits Global.System.Data.DataRow
        
        Private tableDef1BaZuordnung As Def1BaZuordnungDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1BaZuordnung = CType(Me.Table,Def1BaZuordnungDataTable)
        End Sub
        
        Public Property IDBa As Short
            Get
                Return CType(Me(Me.tableDef1BaZuordnung.IDBaColumn),Short)
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.IDBaColumn) = value
            End Set
        End Property
        
        Public Property Baumart As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BaumartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BaumartColumn) = value
            End Set
        End Property
        
        Public Property NbLb As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.NbLbColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.NbLbColumn) = value
            End Set
        End Property
        
        Public Property Krone As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.KroneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.KroneColumn) = value
            End Set
        End Property
        
        Public Property BDAT As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BDATColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BDATColumn) = value
            End Set
        End Property
        
        Public Property Hoehenkurve As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.HoehenkurveColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.HoehenkurveColumn) = value
            End Set
        End Property
        
        Public Property BHDKurve As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BHDKurveColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BHDKurveColumn) = value
            End Set
        End Property
        
        Public Property Messzahl As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.MesszahlColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.MesszahlColumn) = value
            End Set
        End Property
        
        Public Property EST1 As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EST1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EST1Column) = value
            End Set
        End Property
        
        Public Property EST2 As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EST2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EST2Column) = value
            End Set
        End Property
        
        Public Property Gewicht As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.GewichtColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.GewichtColumn) = value
            End Set
        End Property
        
        Public Property mRdmBHD As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.mRdmBHDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.mRdmBHDColumn) = value
            End Set
        End Property
        
        Public Property EHolz As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EHolzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EHolzColumn) = value
            End Set
        End Property
        
        Public Property Formigkeit As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.FormigkeitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.FormigkeitColumn) = value
            End Set
        End Property
        
        Public Property Schaftform As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.SchaftformColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.SchaftformColumn) = value
            End Set
        End Property
        
        Public Property AufarbeitungZopf As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.AufarbeitungZopfColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.AufarbeitungZopfColumn) = value
            End Set
        End Property
        
        Public Property NVDerbholz As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.NVDerbholzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.NVDerbholzColumn) = value
            End Set
        End Property
        
        Public Property Astdurchmesser As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.AstdurchmesserColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.AstdurchmesserColumn) = value
            End Set
        End Property
        
        Public Property Hoehenstufe As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.HoehenstufeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.HoehenstufeColumn) = value
            End Set
        End Property
        
        Public Property Rinde As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.RindeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.RindeColumn) = value
            End Set
        End Property
        
        Public Function IsBaumartNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.BaumartColumn)
        End Function
        
        Public Sub SetBaumartNull()
            Me(Me.tableDef1BaZuordnung.BaumartColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNbLbNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.NbLbColumn)
        End Function
        
        Public Sub SetNbLbNull()
            Me(Me.tableDef1BaZuordnung.NbLbColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKroneNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.KroneColumn)
        End Function
        
        Public Sub SetKroneNull()
            Me(Me.tableDef1BaZuordnung.KroneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBDATNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.BDATColumn)
        End Function
        
        Public Sub SetBDATNull()
            Me(Me.tableDef1BaZuordnung.BDATColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHoehenkurveNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.HoehenkurveColumn)
        End Function
        
        Public Sub SetHoehenkurveNull()
            Me(Me.tableDef1BaZuordnung.HoehenkurveColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBHDKurveNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.BHDKurveColumn)
        End Function
        
        Public Sub SetBHDKurveNull()
            Me(Me.tableDef1BaZuordnung.BHDKurveColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMesszahlNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.MesszahlColumn)
        End Function
        
        Public Sub SetMesszahlNull()
            Me(Me.tableDef1BaZuordnung.MesszahlColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEST1Null() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.EST1Column)
        End Function
        
        Public Sub SetEST1Null()
            Me(Me.tableDef1BaZuordnung.EST1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEST2Null() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.EST2Column)
        End Function
        
        Public Sub SetEST2Null()
            Me(Me.tableDef1BaZuordnung.EST2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGewichtNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.GewichtColumn)
        End Function
        
        Public Sub SetGewichtNull()
            Me(Me.tableDef1BaZuordnung.GewichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsmRdmBHDNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.mRdmBHDColumn)
        End Function
        
        Public Sub SetmRdmBHDNull()
            Me(Me.tableDef1BaZuordnung.mRdmBHDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEHolzNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.EHolzColumn)
        End Function
        
        Public Sub SetEHolzNull()
            Me(Me.tableDef1BaZuordnung.EHolzColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFormigkeitNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.FormigkeitColumn)
        End Function
        
        Public Sub SetFormigkeitNull()
            Me(Me.tableDef1BaZuordnung.FormigkeitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSchaftformNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.SchaftformColumn)
        End Function
        
        Public Sub SetSchaftformNull()
            Me(Me.tableDef1BaZuordnung.SchaftformColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAufarbeitungZopfNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.AufarbeitungZopfColumn)
        End Function
        
        Public Sub SetAufarbeitungZopfNull()
            Me(Me.tableDef1BaZuordnung.AufarbeitungZopfColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNVDerbholzNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.NVDerbholzColumn)
        End Function
        
        Public Sub SetNVDerbholzNull()
            Me(Me.tableDef1BaZuordnung.NVDerbholzColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAstdurchmesserNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.AstdurchmesserColumn)
        End Function
        
        Public Sub SetAstdurchmesserNull()
            Me(Me.tableDef1BaZuordnung.AstdurchmesserColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHoehenstufeNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.HoehenstufeColumn)
        End Function
        
        Public Sub SetHoehenstufeNull()
            Me(Me.tableDef1BaZuordnung.HoehenstufeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRindeNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaZuordnung.RindeColumn)
        End Function
        
        Public Sub SetRindeNull()
            Me(Me.tableDef1BaZuordnung.RindeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
