Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Partial Class Def1BaKollektivDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDKollektiv As Global.System.Data.DataColumn
        
        Private columnKollektivart As Global.System.Data.DataColumn
        
        Private columnStandard As Global.System.Data.DataColumn
        
        Private columnZBaumKoll As Global.System.Data.DataColumn
        
        Friend ReadOnly Property KollektivartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKollektivart
            End Get
        End Property
        
        Friend ReadOnly Property StandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandard
            End Get
        End Property
        
        Friend ReadOnly Property ZBaumKollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZBaumKoll
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1BaKollektivRow
            Get
                Return CType(Me.Rows(index),Def1BaKollektivRow)
            End Get
        End Property
        
        Public Event Def1BaKollektivRowChanged As Def1BaKollektivRowChangeEventHandler
        
        Public Event Def1BaKollektivRowChanging As Def1BaKollektivRowChangeEventHandler
        
        Public Event Def1BaKollektivRowDeleted As Def1BaKollektivRowChangeEventHandler
        
        Public Event Def1BaKollektivRowDeleting As Def1BaKollektivRowChangeEventHandler
        
        Public Overloads Sub AddDef1BaKollektivRow(ByVal row As Def1BaKollektivRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddDef1BaKollektivRow(ByVal IDKollektiv As Short, ByVal Kollektivart As String, ByVal Standard As Boolean, ByVal ZBaumKoll As Boolean) As Def1BaKollektivRow
            Dim rowDef1BaKollektivRow As Def1BaKollektivRow = CType(Me.NewRow,Def1BaKollektivRow)
            Dim columnValuesArray() As Object = New Object() {IDKollektiv, Kollektivart, Standard, ZBaumKoll}
            rowDef1BaKollektivRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDef1BaKollektivRow)
            Return rowDef1BaKollektivRow
        End Function
        
        Public Function FindByIDKollektiv(ByVal IDKollektiv As Short) As Def1BaKollektivRow
            Return CType(Me.Rows.Find(New Object() {IDKollektiv}),Def1BaKollektivRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1BaKollektivDataTable = CType(MyBase.Clone,Def1BaKollektivDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1BaKollektivDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnIDKollektiv = Me.Columns("IDKollektiv")
            Me.columnKollektivart = Me.Columns("Kollektivart")
            Me.columnStandard = Me.Columns("Standard")
            Me.columnZBaumKoll = Me.Columns("ZBaumKoll")
        End Sub
        
        Private Sub InitClass()
            Me.columnIDKollektiv = New Global.System.Data.DataColumn("IDKollektiv", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDKollektiv)
            Me.columnKollektivart = New Global.System.Data.DataColumn("Kollektivart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKollektivart)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
            Me.columnZBaumKoll = New Global.System.Data.DataColumn("ZBaumKoll", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZBaumKoll)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDKollektiv}, true))
            Me.columnIDKollektiv.AllowDBNull = false
            Me.columnIDKollektiv.Unique = true
        End Sub
        
        Public Function NewDef1BaKollektivRow() As Def1BaKollektivRow
            Return CType(Me.NewRow,Def1BaKollektivRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1BaKollektivRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1BaKollektivRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1BaKollektivRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1BaKollektivRowChanged(Me, New Def1BaKollektivRowChangeEvent(CType(e.Row,Def1BaKollektivRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1BaKollektivRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1BaKollektivRowChanging(Me, New Def1BaKollektivRowChangeEvent(CType(e.Row,Def1BaKollektivRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1BaKollektivRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1BaKollektivRowDeleted(Me, New Def1BaKollektivRowChangeEvent(CType(e.Row,Def1BaKollektivRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1BaKollektivRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1BaKollektivRowDeleting(Me, New Def1BaKollektivRowChangeEvent(CType(e.Row,Def1BaKollektivRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveDef1BaKollektivRow(ByVal row As Def1BaKollektivRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Def1BaKollektivRow
        Inherits Global.System.Data.DataRow
        
        Private tableDef1BaKollektiv As Def1BaKollektivDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1BaKollektiv = CType(Me.Table,Def1BaKollektivDataTable)
        End Sub
        
        Public Property IDKollektiv() As Short
            Get
                Return CType(Me(Me.tableDef1BaKollektiv.IDKollektivColumn),Short)
            End Get
            Set
                Me(Me.tableDef1BaKollektiv.IDKollektivColumn) = value
            End Set
        End Property
        
        Public Property Kollektivart() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaKollektiv.KollektivartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaKollektiv.KollektivartColumn) = value
            End Set
        End Property
        
        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaKollektiv.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaKollektiv.StandardColumn) = value
            End Set
        End Property
        
        Public Property ZBaumKoll() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaKollektiv.ZBaumKollColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaKollektiv.ZBaumKollColumn) = value
            End Set
        End Property
        
        Public Function IsKollektivartNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaKollektiv.KollektivartColumn)
        End Function
        
        Public Sub SetKollektivartNull()
            Me(Me.tableDef1BaKollektiv.KollektivartColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStandardNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaKollektiv.StandardColumn)
        End Function
        
        Public Sub SetStandardNull()
            Me(Me.tableDef1BaKollektiv.StandardColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZBaumKollNull() As Boolean
            Return Me.IsNull(Me.tableDef1BaKollektiv.ZBaumKollColumn)
        End Function
        
        Public Sub SetZBaumKollNull()
            Me(Me.tableDef1BaKollektiv.ZBaumKollColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Def1BaKollektivRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Def1BaKollektivRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Def1BaKollektivRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Def1BaKollektivRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1AdrartRowChanged"/>, <see cref="Def1AdrartRowChanging"/>, <see cref="Def1AdrartRowDeleted"/>, or <see cref="Def1AdrartRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1AdrartRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1AdrartRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1BaKollektivRowChanged"/>, <see cref="Def1BaKollektivRowChanging"/>, <see cref="Def1BaKollektivRowDeleted"/>, or <see cref="Def1BaKollektivRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1BaKollektivRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1BaKollektivRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1BaZuordnungRowChanged"/>, <see cref="Def1BaZuordnungRowChanging"/>, <see cref="Def1BaZuordnungRowDeleted"/>, or <see cref="Def1BaZuordnungRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1BaZuordnungRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1BaZuordnungRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1BetrstatRowChanged"/>, <see cref="Def1BetrstatRowChanging"/>, <see cref="Def1BetrstatRowDeleted"/>, or <see cref="Def1BetrstatRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1BetrstatRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1BetrstatRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1GueteklassenRowChanged"/>, <see cref="Def1GueteklassenRowChanging"/>, <see cref="Def1GueteklassenRowDeleted"/>, or <see cref="Def1GueteklassenRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1GueteklassenRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1GueteklassenRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1KlasseHKSRowChanged"/>, <see cref="Def1KlasseHKSRowChanging"/>, <see cref="Def1KlasseHKSRowDeleted"/>, or <see cref="Def1KlasseHKSRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1KlasseHKSRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1KlasseHKSRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1MWSTSatzRowChanged"/>, <see cref="Def1MWSTSatzRowChanging"/>, <see cref="Def1MWSTSatzRowDeleted"/>, or <see cref="Def1MWSTSatzRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1MWSTSatzRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1MWSTSatzRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1MesszahlRowChanged"/>, <see cref="Def1MesszahlRowChanging"/>, <see cref="Def1MesszahlRowDeleted"/>, or <see cref="Def1MesszahlRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1MesszahlRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1MesszahlRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1StaatRowChanged"/>, <see cref="Def1StaatRowChanging"/>, <see cref="Def1StaatRowDeleted"/>, or <see cref="Def1StaatRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1StaatRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1StaatRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1TeilarbeitRowChanged"/>, <see cref="Def1TeilarbeitRowChanging"/>, <see cref="Def1TeilarbeitRowDeleted"/>, or <see cref="Def1TeilarbeitRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1TeilarbeitRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1TeilarbeitRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1UmrechnungEinheitRowChanged"/>, <see cref="Def1UmrechnungEinheitRowChanging"/>, <see cref="Def1UmrechnungEinheitRowDeleted"/>, or <see cref="Def1UmrechnungEinheitRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1UmrechnungEinheitRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1UmrechnungEinheitRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1UserRowChanged"/>, <see cref="Def1UserRowChanging"/>, <see cref="Def1UserRowDeleted"/>, or <see cref="Def1UserRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1UserRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1UserRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1ZahlbedRowChanged"/>, <see cref="Def1ZahlbedRowChanging"/>, <see cref="Def1ZahlbedRowDeleted"/>, or <see cref="Def1ZahlbedRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1ZahlbedRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1ZahlbedRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="Def1ZuAbschlagEHRowChanged"/>, <see cref="Def1ZuAbschlagEHRowChanging"/>, <see cref="Def1ZuAbschlagEHRowDeleted"/>, or <see cref="Def1ZuAbschlagEHRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub Def1ZuAbschlagEHRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1ZuAbschlagEHRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaAstdurchmesserRowChanged"/>, <see cref="DefBaAstdurchmesserRowChanging"/>, <see cref="DefBaAstdurchmesserRowDeleted"/>, or <see cref="DefBaAstdurchmesserRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaAstdurchmesserRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaAstdurchmesserRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaAufarbeitungszopfRowChanged"/>, <see cref="DefBaAufarbeitungszopfRowChanging"/>, <see cref="DefBaAufarbeitungszopfRowDeleted"/>, or <see cref="DefBaAufarbeitungszopfRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaAufarbeitungszopfRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaAufarbeitungszopfRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaBHDKurveRowChanged"/>, <see cref="DefBaBHDKurveRowChanging"/>, <see cref="DefBaBHDKurveRowDeleted"/>, or <see cref="DefBaBHDKurveRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaBHDKurveRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaBHDKurveRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaBdatRowChanged"/>, <see cref="DefBaBdatRowChanging"/>, <see cref="DefBaBdatRowDeleted"/>, or <see cref="DefBaBdatRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaBdatRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaBdatRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaEST1RowChanged"/>, <see cref="DefBaEST1RowChanging"/>, <see cref="DefBaEST1RowDeleted"/>, or <see cref="DefBaEST1RowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaEST1RowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaEST1RowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaEST2RowChanged"/>, <see cref="DefBaEST2RowChanging"/>, <see cref="DefBaEST2RowDeleted"/>, or <see cref="DefBaEST2RowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaEST2RowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaEST2RowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaEnergieHolzRowChanged"/>, <see cref="DefBaEnergieHolzRowChanging"/>, <see cref="DefBaEnergieHolzRowDeleted"/>, or <see cref="DefBaEnergieHolzRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaEnergieHolzRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaEnergieHolzRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaFormigkeitRowChanged"/>, <see cref="DefBaFormigkeitRowChanging"/>, <see cref="DefBaFormigkeitRowDeleted"/>, or <see cref="DefBaFormigkeitRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaFormigkeitRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaFormigkeitRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaGewichtRowChanged"/>, <see cref="DefBaGewichtRowChanging"/>, <see cref="DefBaGewichtRowDeleted"/>, or <see cref="DefBaGewichtRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaGewichtRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaGewichtRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaGruppeRowChanged"/>, <see cref="DefBaGruppeRowChanging"/>, <see cref="DefBaGruppeRowDeleted"/>, or <see cref="DefBaGruppeRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaGruppeRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaGruppeRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaHoehenkurvenRowChanged"/>, <see cref="DefBaHoehenkurvenRowChanging"/>, <see cref="DefBaHoehenkurvenRowDeleted"/>, or <see cref="DefBaHoehenkurvenRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaHoehenkurvenRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaHoehenkurvenRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaHoehenstufeRowChanged"/>, <see cref="DefBaHoehenstufeRowChanging"/>, <see cref="DefBaHoehenstufeRowDeleted"/>, or <see cref="DefBaHoehenstufeRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaHoehenstufeRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaHoehenstufeRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaMesszahlRowChanged"/>, <see cref="DefBaMesszahlRowChanging"/>, <see cref="DefBaMesszahlRowDeleted"/>, or <see cref="DefBaMesszahlRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaMesszahlRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaMesszahlRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaNVDerbholzRowChanged"/>, <see cref="DefBaNVDerbholzRowChanging"/>, <see cref="DefBaNVDerbholzRowDeleted"/>, or <see cref="DefBaNVDerbholzRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaNVDerbholzRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaNVDerbholzRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaRindeRowChanged"/>, <see cref="DefBaRindeRowChanging"/>, <see cref="DefBaRindeRowDeleted"/>, or <see cref="DefBaRindeRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaRindeRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaRindeRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBaSchaftformRowChanged"/>, <see cref="DefBaSchaftformRowChanging"/>, <see cref="DefBaSchaftformRowDeleted"/>, or <see cref="DefBaSchaftformRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBaSchaftformRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBaSchaftformRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefBamRDmBHDRowChanged"/>, <see cref="DefBamRDmBHDRowChanging"/>, <see cref="DefBamRDmBHDRowDeleted"/>, or <see cref="DefBamRDmBHDRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefBamRDmBHDRowChangeEventHandler(ByVal sender As Object, ByVal e As DefBamRDmBHDRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefM0KluppenRowChanged"/>, <see cref="DefM0KluppenRowChanging"/>, <see cref="DefM0KluppenRowDeleted"/>, or <see cref="DefM0KluppenRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefM0KluppenRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM0KluppenRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefM4EinheitMengeRowChanged"/>, <see cref="DefM4EinheitMengeRowChanging"/>, <see cref="DefM4EinheitMengeRowDeleted"/>, or <see cref="DefM4EinheitMengeRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefM4EinheitMengeRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM4EinheitMengeRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefM4HKSSorteRowChanged"/>, <see cref="DefM4HKSSorteRowChanging"/>, <see cref="DefM4HKSSorteRowDeleted"/>, or <see cref="DefM4HKSSorteRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefM4HKSSorteRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM4HKSSorteRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefM5EinheitAbschlagRowChanged"/>, <see cref="DefM5EinheitAbschlagRowChanging"/>, <see cref="DefM5EinheitAbschlagRowDeleted"/>, or <see cref="DefM5EinheitAbschlagRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefM5EinheitAbschlagRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM5EinheitAbschlagRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="DefUGRPRowChanged"/>, <see cref="DefUGRPRowChanging"/>, <see cref="DefUGRPRowDeleted"/>, or <see cref="DefUGRPRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub DefUGRPRowChangeEventHandler(ByVal sender As Object, ByVal e As DefUGRPRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="IniM0FormigkeitRowChanged"/>, <see cref="IniM0FormigkeitRowChanging"/>, <see cref="IniM0FormigkeitRowDeleted"/>, or <see cref="IniM0FormigkeitRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub IniM0FormigkeitRowChangeEventHandler(ByVal sender As Object, ByVal e As IniM0FormigkeitRowChangeEvent)
    
    '''<summary>
    '''Represents the method that will handle the <see cref="IniM0KluppeRowChanged"/>, <see cref="IniM0KluppeRowChanging"/>, <see cref="IniM0KluppeRowDeleted"/>, or <see cref="IniM0KluppeRowDeleting"/> event.
    '''</summary>
    Public Delegate Sub IniM0KluppeRowChangeEventHandler(ByVal sender As Object, ByVal e As IniM0KluppeRowChangeEvent)
End Class
