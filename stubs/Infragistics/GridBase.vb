' Stands in for the Infragistics control suite: the data side shared by UltraGrid,
' UltraCombo and UltraDropDown (binding, rows, cells), built on WinForms data binding.

Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public MustInherit Class UltraGridBase
        Inherits UserControl
        Implements ISupportInitialize

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _initializing As Boolean
        Private _ownContext As BindingContext
        Private _cache As New Dictionary(Of Object, UltraGridRow)
        Friend Cm As CurrencyManager

        Public Sub New()
            _layout = New UltraGridLayout()
            _layout.Grid = Me
            _rows = New RowsCollection(Me)
        End Sub

        Private ReadOnly _layout As UltraGridLayout
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property

        Private ReadOnly _rows As RowsCollection
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return _rows
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Rebind()
            End Set
        End Property

        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            _dataSource = dataSource
            _dataMember = Canonical(dataSource, If(dataMember, ""))
            Rebind()
        End Sub

        ' Table and relation names as the DataSet spells them, so that controls bound to the
        ' same list share one currency manager whatever case the caller wrote.
        Private Shared Function Canonical(dataSource As Object, member As String) As String
            Dim ds = TryCast(dataSource, DataSet)
            If ds Is Nothing OrElse member = "" Then Return member
            Dim parts = member.Split("."c)
            Dim t = ds.Tables(parts(0))
            If t Is Nothing Then Return member
            parts(0) = t.TableName
            For i = 1 To parts.Length - 1
                Dim rel As DataRelation = Nothing
                For Each r As DataRelation In t.ChildRelations
                    If String.Equals(r.RelationName, parts(i), StringComparison.OrdinalIgnoreCase) Then rel = r
                Next
                If rel Is Nothing Then Return String.Join(".", parts)
                parts(i) = rel.RelationName
                t = rel.ChildTable
            Next
            Return String.Join(".", parts)
        End Function

        Friend ReadOnly Property DataMemberPath As String
            Get
                Return _dataMember
            End Get
        End Property

        ' True: the control shares the form's currency managers (master/detail, synced combos).
        Protected Overridable ReadOnly Property UsesFormContext As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Function Context() As BindingContext
            If UsesFormContext Then
                Dim f = FindForm()
                If f IsNot Nothing Then Return f.BindingContext
            End If
            If _ownContext Is Nothing Then _ownContext = New BindingContext()
            Return _ownContext
        End Function

        Friend Sub Rebind()
            If _initializing Then Return
            If Cm IsNot Nothing Then
                RemoveHandler Cm.PositionChanged, AddressOf CmPositionChanged
                RemoveHandler Cm.ListChanged, AddressOf CmListChanged
            End If
            Cm = Nothing
            If _parentCm IsNot Nothing Then RemoveHandler _parentCm.ListChanged, AddressOf ParentListChanged
            _parentCm = Nothing
            _cache.Clear()
            If _dataSource IsNot Nothing Then
                Try
                    Cm = DirectCast(Context()(_dataSource, _dataMember), CurrencyManager)
                Catch ex As IndexOutOfRangeException When _dataMember.Contains(".")
                    ' Mono's related currency manager reads the parent's current row and throws
                    ' while the parent list is empty: bind once the parent has a row.
                    _parentCm = DirectCast(Context()(_dataSource, _dataMember.Substring(0, _dataMember.LastIndexOf("."c))), CurrencyManager)
                    AddHandler _parentCm.ListChanged, AddressOf ParentListChanged
                    OnDataBound()
                    Return
                End Try
                AddHandler Cm.PositionChanged, AddressOf CmPositionChanged
                AddHandler Cm.ListChanged, AddressOf CmListChanged
                Dim band = DisplayLayout.Bands(0)
                Dim tl = TryCast(Cm.List, ITypedList)
                If tl IsNot Nothing Then band.KeyFromList(tl.GetListName(Nothing))
                For Each p As PropertyDescriptor In Cm.GetItemProperties()
                    If GetType(IList).IsAssignableFrom(p.PropertyType) OrElse GetType(IListSource).IsAssignableFrom(p.PropertyType) Then Continue For
                    band.Columns(p.Name).Band = band
                Next
            End If
            OnDataBound()
        End Sub

        Private _parentCm As CurrencyManager

        Private Sub ParentListChanged(sender As Object, e As ListChangedEventArgs)
            If _parentCm.Count = 0 Then Return
            RemoveHandler _parentCm.ListChanged, AddressOf ParentListChanged
            _parentCm = Nothing
            Rebind()
        End Sub

        Protected Overridable Sub OnDataBound()
        End Sub

        Protected Overridable Sub CmPositionChanged(sender As Object, e As EventArgs)
        End Sub

        Protected Overridable Sub CmListChanged(sender As Object, e As ListChangedEventArgs)
        End Sub

        Friend ReadOnly Property List As IList
            Get
                If Cm Is Nothing Then Return New ArrayList()
                Return Cm.List
            End Get
        End Property

        Friend Function RowOf(item As Object) As UltraGridRow
            If item Is Nothing Then Return Nothing
            Dim key As Object = item
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then key = drv.Row
            Dim r As UltraGridRow = Nothing
            If Not _cache.TryGetValue(key, r) Then
                r = New UltraGridRow(Me, item)
                _cache(key) = r
            End If
            r.Item = item
            Return r
        End Function

        Friend Function IndexOf(row As UltraGridRow) As Integer
            If row Is Nothing Then Return -1
            Dim l = List
            Dim i = l.IndexOf(row.Item)
            If i >= 0 Then Return i
            Dim drv = TryCast(row.Item, DataRowView)
            If drv Is Nothing Then Return -1
            For i = 0 To l.Count - 1
                Dim o = TryCast(l(i), DataRowView)
                If o IsNot Nothing AndAlso o.Row Is drv.Row Then Return i
            Next
            Return -1
        End Function

        Friend Function ColumnName(index As Integer) As String
            Return Cm.GetItemProperties()(index).Name
        End Function

        Friend Overridable Sub SyncColumn(column As UltraGridColumn)
        End Sub

        Friend Overridable Sub ApplyOverride()
        End Sub

        Friend Overridable Sub ApplyFilters()
        End Sub

        ' Writes a cell's value into the bound row (pending until the row's edit ends).
        Friend Overridable Sub SetCellValue(cell As UltraGridCell, value As Object)
            cell.Store(value, False)
        End Sub

        Friend Overridable Function CellText(cell As UltraGridCell) As String
            Return TextOf(cell.Value)
        End Function

        Friend Shared Function TextOf(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value)
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            Dim na = a Is Nothing OrElse TypeOf a Is DBNull
            Dim nb = b Is Nothing OrElse TypeOf b Is DBNull
            If na OrElse nb Then Return na AndAlso nb
            If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then
                Try
                    Return CBool(a) = CBool(b)
                Catch ex As Exception
                    Return False
                End Try
            End If
            Dim da, db As Double
            If Double.TryParse(Convert.ToString(a), da) AndAlso Double.TryParse(Convert.ToString(b), db) Then Return da = db
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function

        Friend Shared Function LessThan(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull OrElse b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            Dim da, db As Double
            If Double.TryParse(Convert.ToString(a), da) AndAlso Double.TryParse(Convert.ToString(b), db) Then Return da < db
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase) < 0
        End Function

        ''' <summary>
        ''' Only the first band's filters are applied here, and only to DataRowView items; any other
        ''' item passes every filter, while Infragistics filters rows of any bound list. A filter
        ''' whose key names no column of the row is skipped, and every condition of every filter
        ''' must hold, so a value of 5 with conditions LessThan 10 and LessThan 3 is filtered out.
        ''' </summary>
        Friend Function PassesFilters(item As Object) As Boolean
            Dim drv = TryCast(item, DataRowView)
            If drv Is Nothing Then Return True
            For Each f In DisplayLayout.Bands(0).ColumnFilters.List
                For Each c In f.FilterConditions.List
                    Dim v As Object
                    Try
                        v = drv(f.Key)
                    Catch ex As Exception
                        Continue For
                    End Try
                    Select Case c.Key
                        Case FilterComparisionOperator.LessThan
                            If Not LessThan(v, c.Value) Then Return False
                        Case Else
                            If Not SameValue(v, c.Value) Then Return False
                    End Select
                Next
            Next
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _dataSource IsNot Nothing Then Rebind()
        End Sub
    End Class

    Public Class RowsCollection
        Private ReadOnly _owner As UltraGridBase

        Friend Sub New(owner As UltraGridBase)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _owner.RowOf(_owner.List(index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _owner.List.Count
            End Get
        End Property

        Public ReadOnly Property FilteredInRowCount As Integer
            Get
                Dim n = 0
                For Each o In _owner.List
                    If _owner.PassesFilters(o) Then n += 1
                Next
                Return n
            End Get
        End Property

        ''' <summary>
        ''' CollapseAll does nothing in this stub, whatever the recursive argument, so no row's
        ''' expansion changes through it; in Infragistics it collapses the rows, and with recursive
        ''' set also their descendant rows.
        ''' </summary>
        Public Sub CollapseAll(recursive As Boolean)
        End Sub
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Owner As UltraGridBase
        Friend Item As Object
        Private ReadOnly _cells As CellsCollection
        ' A row of a child band: its band and the row it belongs to.
        Friend ChildBand As UltraGridBand
        Friend Parent As UltraGridRow

        Friend Sub New(owner As UltraGridBase, item As Object)
            Me.Owner = owner
            Me.Item = item
            _cells = New CellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection
            Get
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Band As UltraGridBand
            Get
                If ChildBand IsNot Nothing Then Return ChildBand
                Return Owner.DisplayLayout.Bands(0)
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Owner.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property IsAddRow As Boolean
            Get
                Dim drv = TryCast(Item, DataRowView)
                Return drv IsNot Nothing AndAlso drv.IsNew
            End Get
        End Property

        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return Parent
            End Get
        End Property

        Public Function HasParent() As Boolean
            Return Parent IsNot Nothing
        End Function

        Public Function HasPrevSibling() As Boolean
            Return Index > 0
        End Function

        ''' <summary>
        ''' The argument is ignored here: this stub always returns the row just before this one in
        ''' the bound list, or Nothing for the first row, while Infragistics picks the first, last,
        ''' next or previous sibling according to the SiblingRow value.
        ''' </summary>
        Public Function GetSibling(sibling As SiblingRow) As UltraGridRow
            Dim i = Index - 1
            If i < 0 Then Return Nothing
            Return Owner.Rows(i)
        End Function

        ''' <summary>
        ''' Expanded only holds a value in this stub: setting it shows or hides no child rows,
        ''' unlike Infragistics, where it expands or collapses the row.
        ''' </summary>
        Public Property Expanded As Boolean

        Public Property Selected As Boolean
            Get
                Dim g = TryCast(Owner, UltraGrid)
                Return g IsNot Nothing AndAlso g.IsRowSelected(Me)
            End Get
            Set(value As Boolean)
                Dim g = TryCast(Owner, UltraGrid)
                If g IsNot Nothing Then g.SelectRow(Me, value)
            End Set
        End Property

        Public Function Activate() As Boolean
            Dim g = TryCast(Owner, UltraGrid)
            If g IsNot Nothing Then g.ActiveRow = Me
            Return True
        End Function

        Public Sub CancelUpdate()
            Dim drv = TryCast(Item, DataRowView)
            If drv IsNot Nothing Then drv.CancelEdit()
            Dim g = TryCast(Owner, UltraGrid)
            If g IsNot Nothing Then g.RowCancelled(Me)
        End Sub

        ''' <summary>
        ''' RefreshSortPosition does nothing in this stub, so the row stays where the bound list has
        ''' it; Infragistics moves the row to its place under the band's current sort.
        ''' </summary>
        Public Sub RefreshSortPosition()
        End Sub
    End Class

    Public Class CellsCollection
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of String, UltraGridCell)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not _cells.TryGetValue(key, c) Then
                    c = New UltraGridCell(_row, key)
                    _cells(key) = c
                End If
                Return c
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(_row.Owner.ColumnName(index))
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly _row As UltraGridRow
        Friend ReadOnly Key As String

        Friend Sub New(row As UltraGridRow, key As String)
            _row = row
            Me.Key = key
        End Sub

        Public ReadOnly Property Row As UltraGridRow
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Column As UltraGridColumn
            Get
                ' The column is always looked up in the first band, even for a row whose Band is a
                ' child band, and an unknown key adds a column there; in Infragistics a cell's
                ' column is the one in its own row's band.
                Return _row.Owner.DisplayLayout.Bands(0).Columns(Key)
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim drv = TryCast(_row.Item, DataRowView)
                If drv IsNot Nothing Then Return drv(Key)
                Return TypeDescriptor.GetProperties(_row.Item)(Key).GetValue(_row.Item)
            End Get
            Set(value As Object)
                _row.Owner.SetCellValue(Me, value)
            End Set
        End Property

        ' Puts a value into the bound row, pending (in an edit) or at once; an empty text or
        ' Nothing in a non-text column is DBNull.
        Friend Sub Store(value As Object, pending As Boolean)
            Dim drv = TryCast(_row.Item, DataRowView)
            If drv Is Nothing Then
                TypeDescriptor.GetProperties(_row.Item)(Key).SetValue(_row.Item, value)
                Return
            End If
            Dim col = drv.Row.Table.Columns(Key)
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso col IsNot Nothing AndAlso col.DataType IsNot GetType(String)) Then value = DBNull.Value
            If pending AndAlso Not drv.IsEdit Then drv.BeginEdit()
            drv(Key) = value
            If Not pending AndAlso drv.IsEdit Then drv.EndEdit()
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return _row.Owner.CellText(Me)
            End Get
        End Property

        Public ReadOnly Property DataChanged As Boolean
            Get
                Dim drv = TryCast(_row.Item, DataRowView)
                If drv Is Nothing Then Return False
                Dim r = drv.Row
                If r.HasVersion(DataRowVersion.Proposed) Then
                    Dim before = If(r.HasVersion(DataRowVersion.Current), r(Key, DataRowVersion.Current), DBNull.Value)
                    Return Not Object.Equals(r(Key, DataRowVersion.Proposed), before)
                End If
                Return False
            End Get
        End Property

        ''' <summary>
        ''' A cell's Hidden only holds a value in this stub and hides nothing, unlike Infragistics,
        ''' where it keeps the cell from being shown.
        ''' </summary>
        Public Property Hidden As Boolean

        Public ReadOnly Property IsActiveCell As Boolean
            Get
                Dim g = TryCast(_row.Owner, UltraGrid)
                Return g IsNot Nothing AndAlso g.ActiveCell Is Me
            End Get
        End Property

        Public Function Activate() As Boolean
            Dim g = TryCast(_row.Owner, UltraGrid)
            If g IsNot Nothing Then g.ActiveCell = Me
            Return True
        End Function
    End Class

    Public Class Selected
        Private ReadOnly _grid As UltraGrid
        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        Public ReadOnly Property Rows As SelectedRowsCollection
            Get
                Return New SelectedRowsCollection(_grid.SelectedRowList())
            End Get
        End Property
    End Class

    Public Class SelectedRowsCollection
        Private ReadOnly _list As List(Of UltraGridRow)
        Friend Sub New(list As List(Of UltraGridRow))
            _list = list
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Layout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class CancelableRowEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Row As UltraGridRow
        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell As UltraGridCell
        Friend Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class BeforeCellUpdateEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Cell As UltraGridCell
        Friend Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Rows As UltraGridRow()
        Friend Sub New(rows As UltraGridRow())
            Me.Rows = rows
        End Sub
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class RowSelectedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class DropDownEventArgs
        Inherits EventArgs
    End Class

    Public Class CancelablePrintPreviewEventArgs
        Inherits CancelEventArgs
        Friend Sub New(grid As UltraGrid)
            PrintDocument = New UltraGridPrintDocument()
            PrintLayout = grid.DisplayLayout
        End Sub
        Public ReadOnly Property DefaultLogicalPageLayoutInfo As New LogicalPageLayoutInfo()
        Public ReadOnly Property PrintDocument As UltraGridPrintDocument
        Public ReadOnly Property PrintLayout As UltraGridLayout
        Public ReadOnly Property PrintPreviewSettings As New PrintPreviewSettings()
    End Class

End Namespace
