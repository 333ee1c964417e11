Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Vor5KLPreiseDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDPreis As Global.System.Data.DataColumn
        
        Private columnHKSKlasse As Global.System.Data.DataColumn
        
        Private columnPreis As Global.System.Data.DataColumn
        
        Public Event Vor5KLPreiseRowChanging As Vor5KLPreiseRowChangeEventHandler
        
        Public Event Vor5KLPreiseRowDeleted As Vor5KLPreiseRowChangeEventHandler
        
        Public Event Vor5KLPreiseRowDeleting As Vor5KLPreiseRowChangeEventHandler
        
        Public Overloads Sub AddVor5KLPreiseRow(ByVal row As Vor5KLPreiseRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddVor5KLPreiseRow(ByVal IDPreis As Integer, ByVal HKSKlasse As Short, ByVal Preis As Single) As Vor5KLPreiseRow
            Dim rowVor5KLPreiseRow As Vor5KLPreiseRow = CType(Me.NewRow,Vor5KLPreiseRow)
            Dim columnValuesArray() As Object = New Object() {IDPreis, HKSKlasse, Preis}
            rowVor5KLPreiseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVor5KLPreiseRow)
            Return rowVor5KLPreiseRow
        End Function
        
        Public Function FindByIDPreisHKSKlasse(ByVal IDPreis As Integer, ByVal HKSKlasse As Short) As Vor5KLPreiseRow
            Return CType(Me.Rows.Find(New Object() {IDPreis, HKSKlasse}),Vor5KLPreiseRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Vor5KLPreiseDataTable = CType(MyBase.Clone,Vor5KLPreiseDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Vor5KLPreiseDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnIDPreis = MyBase.Columns("IDPreis")
            Me.columnHKSKlasse = MyBase.Columns("HKSKlasse")
            Me.columnPreis = MyBase.Columns("Preis")
        End Sub
        
        Private Sub InitClass()
            Me.columnIDPreis = New Global.System.Data.DataColumn("IDPreis", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPreis)
            Me.columnHKSKlasse = New Global.System.Data.DataColumn("HKSKlasse", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHKSKlasse)
            Me.columnPreis = New Global.System.Data.DataColumn("Preis", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreis)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDPreis, Me.columnHKSKlasse}, true))
            Me.columnIDPreis.AllowDBNull = false
            Me.columnHKSKlasse.AllowDBNull = false
        End Sub
        
        Public Function NewVor5KLPreiseRow() As Vor5KLPreiseRow
            Return CType(Me.NewRow,Vor5KLPreiseRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Vor5KLPreiseRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Vor5KLPreiseRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Vor5KLPreiseRowChangedEvent) Is Nothing) Then
                RaiseEvent Vor5KLPreiseRowChanged(Me, New Vor5KLPreiseRowChangeEvent(CType(e.Row,Vor5KLPreiseRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Vor5KLPreiseRowChangingEvent) Is Nothing) Then
                RaiseEvent Vor5KLPreiseRowChanging(Me, New Vor5KLPreiseRowChangeEvent(CType(e.Row,Vor5KLPreiseRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Vor5KLPreiseRowDeletedEvent) Is Nothing) Then
                RaiseEvent Vor5KLPreiseRowDeleted(Me, New Vor5KLPreiseRowChangeEvent(CType(e.Row,Vor5KLPreiseRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Vor5KLPreiseRowDeletingEvent) Is Nothing) Then
                RaiseEvent Vor5KLPreiseRowDeleting(Me, New Vor5KLPreiseRowChangeEvent(CType(e.Row,Vor5KLPreiseRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveVor5KLPreiseRow(ByVal row As Vor5KLPreiseRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Vor5KLPreiseRow
        Inherits Global.System.Data.DataRow
        
        Private tableVor5KLPreise As Vor5KLPreiseDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVor5KLPreise = CType(Me.Table,Vor5KLPreiseDataTable)
        End Sub
        
        Public Property IDPreis() As Integer
            Get
                Return CType(Me(Me.tableVor5KLPreise.IDPreisColumn),Integer)
            End Get
            Set
                Me(Me.tableVor5KLPreise.IDPreisColumn) = value
            End Set
        End Property
        
        Public Property HKSKlasse() As Short
            Get
                Return CType(Me(Me.tableVor5KLPreise.HKSKlasseColumn),Short)
            End Get
            Set
                Me(Me.tableVor5KLPreise.HKSKlasseColumn) = value
            End Set
        End Property
        
        Public Property Preis() As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor5KLPreise.PreisColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor5KLPreise.PreisColumn) = value
            End Set
        End Property
        
        Public Function IsPreisNull() As Boolean
            Return Me.IsNull(Me.tableVor5KLPreise.PreisColumn)
        End Function
        
        Public Sub SetPreisNull()
            Me(Me.tableVor5KLPreise.PreisColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Vor5KLPreiseRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Vor5KLPreiseRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Vor5KLPreiseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Vor5KLPreiseRow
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
    
    Public Delegate Sub Def1AdrartRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1AdrartRowChangeEvent)
    
    Public Delegate Sub Def1BaZuordnungRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1BaZuordnungRowChangeEvent)
    
    Public Delegate Sub Def1GueteklassenRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1GueteklassenRowChangeEvent)
    
    Public Delegate Sub Def1KommStatRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1KommStatRowChangeEvent)
    
    Public Delegate Sub Def1MWSTSatzRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1MWSTSatzRowChangeEvent)
    
    Public Delegate Sub Def1MobistatRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1MobistatRowChangeEvent)
    
    Public Delegate Sub Def1StaatRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1StaatRowChangeEvent)
    
    Public Delegate Sub Def1TeilarbeitRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1TeilarbeitRowChangeEvent)
    
    Public Delegate Sub Def1ZahlbedRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1ZahlbedRowChangeEvent)
    
    Public Delegate Sub Def1ZuAbschlagEHRowChangeEventHandler(ByVal sender As Object, ByVal e As Def1ZuAbschlagEHRowChangeEvent)
    
    Public Delegate Sub DefM0WaehrungRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM0WaehrungRowChangeEvent)
    
    Public Delegate Sub DefM3GueteQualRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM3GueteQualRowChangeEvent)
    
    Public Delegate Sub DefM4HKSSorteRowChangeEventHandler(ByVal sender As Object, ByVal e As DefM4HKSSorteRowChangeEvent)
    
    Public Delegate Sub Vor3GueteILRowChangeEventHandler(ByVal sender As Object, ByVal e As Vor3GueteILRowChangeEvent)
    
    Public Delegate Sub Vor4SortimenteRowChangeEventHandler(ByVal sender As Object, ByVal e As Vor4SortimenteRowChangeEvent)
    
    Public Delegate Sub Vor5KLPreiseRowChangeEventHandler(ByVal sender As Object, ByVal e As Vor5KLPreiseRowChangeEvent)
    
    Public Delegate Sub VorAdrASPRowChangeEventHandler(ByVal sender As Object, ByVal e As VorAdrASPRowChangeEvent)
    
    Public Delegate Sub VorAdressenRowChangeEventHandler(ByVal sender As Object, ByVal e As VorAdressenRowChangeEvent)
    
    Public Delegate Sub VorFlurstueckBARowChangeEventHandler(ByVal sender As Object, ByVal e As VorFlurstueckBARowChangeEvent)
    
    Public Delegate Sub VorFlurstueckRowChangeEventHandler(ByVal sender As Object, ByVal e As VorFlurstueckRowChangeEvent)
    
    Public Delegate Sub VorFlurstueckTARowChangeEventHandler(ByVal sender As Object, ByVal e As VorFlurstueckTARowChangeEvent)
    
    Public Delegate Sub _TableRowChangeEventHandler(ByVal sender As Object, ByVal e As _TableRowChangeEvent)
    
End Class
