' Stands in for the Infragistics control suite: UltraGrid, shown and edited through a
' DataGridView bound to the same currency manager; it raises the grid events on edits.

Imports System.Drawing.Printing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGrid
        Inherits UltraGridBase

        Private WithEvents Dgv As New ShownGrid()
        Private _pending As DataRowView
        Private _syncing As Boolean
        Private _allowDelete As Boolean = True
        Private _allowAdd As Boolean
        Private _inserted As DataRowView
        Private ReadOnly _unhookChildren As New List(Of Action)
        Private _childrenBound As Boolean
        ' While BeforeCellUpdate runs, the cell's text is the text being entered.
        Private _editCell As UltraGridCell
        Private _editText As String

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializePrintPreview As EventHandler(Of CancelablePrintPreviewEventArgs)
        Public Event BeforeCellUpdate As EventHandler(Of BeforeCellUpdateEventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        Public Event AfterCellActivate As EventHandler
        Public Event BeforeRowActivate As EventHandler(Of RowEventArgs)
        Public Event AfterRowActivate As EventHandler
        Public Event BeforeRowUpdate As EventHandler(Of CancelableRowEventArgs)
        Public Event AfterRowUpdate As EventHandler(Of RowEventArgs)
        Public Event AfterRowInsert As EventHandler(Of RowEventArgs)
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted As EventHandler
        Public Event AfterSelectChange As EventHandler(Of AfterSelectChangeEventArgs)
        Public Event BeforeRowExpanded As EventHandler(Of CancelableRowEventArgs)

        Public Sub New()
            Dgv.Dock = DockStyle.Fill
            Dgv.AllowUserToAddRows = False
            Dgv.AllowUserToDeleteRows = False
            Controls.Add(Dgv)
        End Sub

        ''' <summary>
        ''' KeyActionMappings, UseFlatMode and UseOsThemes are only held here. Keys go through the
        ''' DataGridView's own handling rather than the mappings, and the grid's look does not
        ''' change, unlike the real grid.
        ''' </summary>
        Public ReadOnly Property KeyActionMappings As New GridKeyActionMappings()
        Public ReadOnly Property Layouts As New UltraGridLayoutsCollection()
        Public Property UpdateMode As UpdateMode
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean

        Public ReadOnly Property Selected As Selected
            Get
                Return New Selected(Me)
            End Get
        End Property

        Protected Overrides Sub OnDataBound()
            _pending = Nothing
            _syncing = True
            Try
                Dgv.DataSource = Nothing
                If Cm IsNot Nothing Then
                    Dgv.BindingContext = Context()
                    Dgv.DataSource = DataSource
                    Dgv.DataMember = DataMemberPath
                End If
            Finally
                _syncing = False
            End Try
            SyncAll()
            BindChildBands()
            _lastActive = Nothing
            If Cm IsNot Nothing AndAlso Cm.Position >= 0 AndAlso Cm.Position < Cm.Count AndAlso TypeOf Cm.Current Is DataRowView Then _lastActive = DirectCast(Cm.Current, DataRowView).Row
            If Cm IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
        End Sub

        Private Sub SyncAll()
            For Each c In DisplayLayout.Bands(0).Columns.List
                SyncColumn(c)
            Next
            ApplyOverride()
            ApplyFilters()
        End Sub

        Private Function GridColumn(key As String) As DataGridViewColumn
            For Each dc As DataGridViewColumn In Dgv.Columns
                If String.Equals(dc.DataPropertyName, key, StringComparison.OrdinalIgnoreCase) Then Return dc
            Next
            Return Nothing
        End Function

        Friend Overrides Sub SyncColumn(column As UltraGridColumn)
            If column.Band IsNot DisplayLayout.Bands(0) Then Return
            Dim dc = GridColumn(column.Key)
            If dc Is Nothing Then Return
            Try
                dc.Visible = Not column.Hidden
            Catch ex As InvalidOperationException
            End Try
            If column.Width > 0 Then dc.Width = column.Width
            dc.HeaderText = column.Header.Caption
            dc.ReadOnly = column.CellActivation = Activation.NoEdit OrElse column.CellActivation = Activation.Disabled
        End Sub

        Private Function Setting(Of T)(pick As Func(Of UltraGridOverride, T), unset As T) As T
            Dim v = pick(DisplayLayout.Bands(0).Override)
            If Not v.Equals(unset) Then Return v
            Return pick(DisplayLayout.Override)
        End Function

        Friend Overrides Sub ApplyOverride()
            Dim add = Setting(Function(o) o.AllowAddNew, AllowAddNew.Default)
            Dim del = Setting(Function(o) o.AllowDelete, DefaultableBoolean.Default)
            Dim upd = Setting(Function(o) o.AllowUpdate, DefaultableBoolean.Default)
            _allowAdd = add <> AllowAddNew.Default AndAlso add <> AllowAddNew.No
            _allowDelete = del <> DefaultableBoolean.False
            Dgv.ReadOnly = upd = DefaultableBoolean.False
        End Sub

        Friend Overrides Sub ApplyFilters()
            If Cm Is Nothing Then Return
            For Each r As DataGridViewRow In Dgv.Rows
                If r.IsNewRow Then Continue For
                Try
                    r.Visible = PassesFilters(r.DataBoundItem)
                Catch ex As InvalidOperationException
                End Try
            Next
        End Sub

        ' The drop-down named as a column's value list, if the form has it.
        Private Function ValueList(key As String) As UltraDropDown
            Dim col = DisplayLayout.Bands(0).Columns.Find(key)
            If col Is Nothing OrElse String.IsNullOrEmpty(col.ValueListKey) Then Return Nothing
            Dim f = FindForm()
            If f Is Nothing Then Return Nothing
            For Each c In f.Controls.Find(col.ValueListKey, True)
                If TypeOf c Is UltraDropDown Then Return DirectCast(c, UltraDropDown)
            Next
            Return Nothing
        End Function

        Friend Overrides Function CellText(cell As UltraGridCell) As String
            If cell Is _editCell Then Return _editText
            Dim dd = ValueList(cell.Key)
            If dd IsNot Nothing Then Return dd.DisplayOf(cell.Value)
            Return TextOf(cell.Value)
        End Function

        Friend Overrides Sub SetCellValue(cell As UltraGridCell, value As Object)
            Dim b As New BeforeCellUpdateEventArgs(cell)
            BeforeUpdate(b, TextOf(value))
            If b.Cancel Then Return
            Dim drv = TryCast(cell.Row.Item, DataRowView)
            If drv IsNot Nothing AndAlso _pending IsNot Nothing AndAlso _pending.Row IsNot drv.Row Then CommitRow()
            cell.Store(value, True)
            If drv IsNot Nothing Then _pending = drv
            Dgv.Invalidate()
            CellChanged(cell)
        End Sub

        Private Sub CellChanged(cell As UltraGridCell)
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
            Dim dd = ValueList(cell.Key)
            If dd IsNot Nothing Then dd.SelectValue(cell.Value)
            ' Only OnCellChangeOrLostFocus commits the row right after a cell change. The real
            ' grid also commits at once under OnCellChange, but here that edit waits for a row
            ' change or for leaving the grid.
            If UpdateMode = UpdateMode.OnCellChangeOrLostFocus AndAlso Not Dgv.IsCurrentCellInEditMode Then CommitRow()
        End Sub

        ' Ends the pending row edit: BeforeRowUpdate (Cancel keeps the edit), then AfterRowUpdate.
        Private Function CommitRow() As Boolean
            Dim drv = _pending
            If drv Is Nothing Then Return True
            If Not (drv.IsEdit OrElse drv.IsNew OrElse drv.Row.RowState = DataRowState.Modified OrElse drv.Row.RowState = DataRowState.Added) Then
                _pending = Nothing
                Return True
            End If
            Dim row = RowOf(drv)
            Dim e As New CancelableRowEventArgs(row)
            RaiseEvent BeforeRowUpdate(Me, e)
            If e.Cancel Then Return False
            _pending = Nothing
            If drv.IsEdit OrElse drv.IsNew Then drv.EndEdit()
            RaiseEvent AfterRowUpdate(Me, New RowEventArgs(row))
            Return True
        End Function

        Friend Sub RowCancelled(row As UltraGridRow)
            If _pending IsNot Nothing AndAlso row.Item Is _pending Then _pending = Nothing
        End Sub

        Public Sub UpdateData()
            If Dgv.IsCurrentCellInEditMode Then Dgv.EndEdit()
            CommitRow()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            ' Leaving the grid commits the pending row in every UpdateMode. The real grid keeps
            ' the edit on focus loss in the modes that do not name LostFocus, such as OnRowChange.
            UpdateData()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            UpdateData()
            MyBase.OnValidating(e)
        End Sub

        Public Property ActiveRow As UltraGridRow
            Get
                If Cm Is Nothing OrElse Cm.Position < 0 OrElse Cm.Position >= Cm.Count Then Return Nothing
                Return RowOf(Cm.Current)
            End Get
            Set(value As UltraGridRow)
                If value Is Nothing OrElse Cm Is Nothing Then Return
                If _pending IsNot Nothing AndAlso value.Item IsNot _pending Then
                    If Not CommitRow() Then Return
                End If
                Dim i = IndexOf(value)
                If i < 0 OrElse i = Cm.Position Then Return
                RaiseEvent BeforeRowActivate(Me, New RowEventArgs(value))
                Dgv.Selecting(Sub() Cm.Position = i)
            End Set
        End Property

        Protected Overrides Sub CmPositionChanged(sender As Object, e As EventArgs)
            If _syncing Then Return
            If _pending IsNot Nothing AndAlso Cm.Position >= 0 AndAlso Cm.Position < Cm.Count AndAlso Cm.Current IsNot _pending Then CommitRow()
            ' A row added or removed before the active one moves the position, not the active row;
            ' a list left empty (cleared, refilled) activates no row.
            Dim valid = Cm.Position >= 0 AndAlso Cm.Position < Cm.Count
            Dim cur As DataRowView = Nothing
            If valid Then cur = TryCast(Cm.Current, DataRowView)
            Dim same = cur IsNot Nothing AndAlso _lastActive IsNot Nothing AndAlso cur.Row Is _lastActive
            _lastActive = If(cur Is Nothing, Nothing, cur.Row)
            If same OrElse Not valid Then Return
            RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
        End Sub

        Private _lastActive As DataRow

        Protected Overrides Sub CmListChanged(sender As Object, e As ListChangedEventArgs)
            If Not _childrenBound AndAlso Cm.Count > 0 Then BindChildBands()
            If e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.ItemAdded Then ApplyFilters()
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < Cm.Count Then
                RowAdded(TryCast(Cm.List(e.NewIndex), DataRowView))
            End If
        End Sub

        ' A new row was started (add row of the shown grid or AddNew on the currency manager).
        Private Sub RowAdded(drv As DataRowView, Optional childBand As UltraGridBand = Nothing)
            If drv Is Nothing OrElse Not drv.IsNew OrElse drv Is _inserted Then Return
            _inserted = drv
            Dim row = RowOf(drv)
            If childBand IsNot Nothing Then
                row.ChildBand = childBand
                row.Parent = ActiveRow
            End If
            _pending = drv
            RaiseEvent AfterRowInsert(Me, New RowEventArgs(row))
        End Sub

        ' Child bands (the relations of the bound rows): a row added to a relation's list under the
        ' active row (AddNew on its currency manager) is a new row of that band, named after the
        ' relation; it is committed like a row of band 0.
        Private Sub BindChildBands()
            For Each unhook In _unhookChildren
                unhook()
            Next
            _unhookChildren.Clear()
            ' Mono makes a child list only under a current row.
            _childrenBound = Cm IsNot Nothing AndAlso Cm.Count > 0
            If Not _childrenBound Then Return
            Dim n = 1
            For Each p As PropertyDescriptor In Cm.GetItemProperties()
                If Not GetType(IList).IsAssignableFrom(p.PropertyType) Then Continue For
                Dim ccm = DirectCast(Context()(DataSource, If(DataMemberPath = "", p.Name, DataMemberPath & "." & p.Name)), CurrencyManager)
                Dim band = DisplayLayout.Bands(n)
                band.KeyFromList(p.Name)
                n += 1
                Dim h As ListChangedEventHandler = Sub(s, e)
                                                       If e.ListChangedType = ListChangedType.ItemAdded AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < ccm.Count Then RowAdded(TryCast(ccm.List(e.NewIndex), DataRowView), band)
                                                   End Sub
                AddHandler ccm.ListChanged, h
                _unhookChildren.Add(Sub() RemoveHandler ccm.ListChanged, h)
            Next
        End Sub

        Public Property ActiveCell As UltraGridCell
            Get
                Dim cc = Dgv.CurrentCell
                If cc Is Nothing OrElse cc.OwningRow.DataBoundItem Is Nothing Then Return Nothing
                Return RowOf(cc.OwningRow.DataBoundItem).Cells(cc.OwningColumn.DataPropertyName)
            End Get
            Set(value As UltraGridCell)
                Try
                    If value Is Nothing Then
                        Dgv.CurrentCell = Nothing
                        Return
                    End If
                    Dim dc = GridColumn(value.Key)
                    Dim i = IndexOf(value.Row)
                    If dc IsNot Nothing AndAlso i >= 0 AndAlso i < Dgv.Rows.Count Then Dgv.CurrentCell = Dgv.Rows(i).Cells(dc.Index)
                Catch ex As InvalidOperationException
                End Try
            End Set
        End Property

        Friend Function IsRowSelected(row As UltraGridRow) As Boolean
            Dim i = IndexOf(row)
            Return i >= 0 AndAlso i < Dgv.Rows.Count AndAlso Dgv.Rows(i).Selected
        End Function

        Friend Sub SelectRow(row As UltraGridRow, value As Boolean)
            Dim i = IndexOf(row)
            If i >= 0 AndAlso i < Dgv.Rows.Count Then Dgv.Selecting(Sub() Dgv.Rows(i).Selected = value)
        End Sub

        Friend Function SelectedRowList() As List(Of UltraGridRow)
            Dim l As New List(Of UltraGridRow)
            For Each r As DataGridViewRow In Dgv.Rows
                If r.Selected AndAlso r.DataBoundItem IsNot Nothing Then l.Add(RowOf(r.DataBoundItem))
            Next
            Return l
        End Function

        ''' <summary>
        ''' Only the edit-mode, undo and up/down row actions do anything here; every other action is
        ''' ignored and still returns True. So does ExitEditMode when no cell is being edited. The
        ''' real grid reports whether the action was performed.
        ''' </summary>
        Public Function PerformAction(action As UltraGridAction, Optional shift As Boolean = False, Optional control As Boolean = False) As Boolean
            Select Case action
                Case UltraGridAction.EnterEditMode
                    Return Dgv.BeginEdit(True)
                Case UltraGridAction.ExitEditMode
                    If Dgv.IsCurrentCellInEditMode Then Return Dgv.EndEdit()
                Case UltraGridAction.UndoCell
                    Return Dgv.CancelEdit()
                Case UltraGridAction.AboveCell, UltraGridAction.BelowCell
                    Dim r = ActiveRow
                    If r IsNot Nothing Then
                        Dim i = r.Index + If(action = UltraGridAction.AboveCell, -1, 1)
                        If i >= 0 AndAlso i < Rows.Count Then ActiveRow = Rows(i)
                    End If
            End Select
            Return True
        End Function

        ''' <summary>
        ''' The real grid opens a print preview of the printed pages. This stub instead shows a
        ''' plain, non-modal form holding the visible rows as tab-separated text.
        ''' </summary>
        Public Sub PrintPreview()
            UpdateData()
            Dim e As New CancelablePrintPreviewEventArgs(Me)
            RaiseEvent InitializePrintPreview(Me, e)
            If e.Cancel Then Return
            ' The preview is a plain window listing the rows as the print would show them.
            Dim lines As New List(Of String)
            If Not String.IsNullOrEmpty(e.DefaultLogicalPageLayoutInfo.PageHeader) Then lines.Add(e.DefaultLogicalPageLayoutInfo.PageHeader)
            For Each r In VisibleTable()
                lines.Add(String.Join(vbTab, r))
            Next
            Dim dlg As New Form()
            dlg.Text = e.PrintDocument.DocumentName
            Dim tb As New TextBox()
            tb.Multiline = True
            tb.ReadOnly = True
            tb.ScrollBars = ScrollBars.Both
            tb.Dock = DockStyle.Fill
            tb.Text = String.Join(vbCrLf, lines)
            dlg.Controls.Add(tb)
            If e.PrintPreviewSettings.DialogWidth > 0 AndAlso e.PrintPreviewSettings.DialogHeight > 0 Then dlg.Size = New Size(e.PrintPreviewSettings.DialogWidth, e.PrintPreviewSettings.DialogHeight)
            dlg.Show()
        End Sub

        ' The shown columns and rows as text, for print and export.
        Friend Function VisibleTable() As List(Of String())
            Dim t As New List(Of String())
            Dim cols As New List(Of DataGridViewColumn)
            For Each dc As DataGridViewColumn In Dgv.Columns
                If dc.Visible Then cols.Add(dc)
            Next
            cols.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
            t.Add(cols.Select(Function(c) c.HeaderText.Replace(vbCrLf, " ")).ToArray())
            For Each r As DataGridViewRow In Dgv.Rows
                If r.IsNewRow OrElse Not r.Visible OrElse r.DataBoundItem Is Nothing Then Continue For
                Dim row = RowOf(r.DataBoundItem)
                t.Add(cols.Select(Function(c) row.Cells(c.DataPropertyName).Text).ToArray())
            Next
            Return t
        End Function

        ' ---- edits made in the shown grid ----

        Private Function CellAt(rowIndex As Integer, colIndex As Integer) As UltraGridCell
            If rowIndex < 0 OrElse colIndex < 0 OrElse rowIndex >= Dgv.Rows.Count Then Return Nothing
            Dim item = Dgv.Rows(rowIndex).DataBoundItem
            If item Is Nothing Then Return Nothing
            Return RowOf(item).Cells(Dgv.Columns(colIndex).DataPropertyName)
        End Function

        Private Sub Dgv_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv.CellValidating
            If Not Dgv.IsCurrentCellDirty Then Return
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell Is Nothing Then Return
            Dim b As New BeforeCellUpdateEventArgs(cell)
            BeforeUpdate(b, Convert.ToString(e.FormattedValue))
            If b.Cancel Then Dgv.CancelEdit()
        End Sub

        Private Sub BeforeUpdate(b As BeforeCellUpdateEventArgs, text As String)
            _editCell = b.Cell
            _editText = text
            Try
                RaiseEvent BeforeCellUpdate(Me, b)
            Finally
                _editCell = Nothing
            End Try
        End Sub

        Private Sub Dgv_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellValueChanged
            If _syncing Then Return
            Dim cell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell Is Nothing Then Return
            _pending = TryCast(cell.Row.Item, DataRowView)
            CellChanged(cell)
        End Sub

        Private Sub Dgv_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles Dgv.RowValidating
            If _pending Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= Dgv.Rows.Count Then Return
            Dim drv = TryCast(Dgv.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If drv Is Nothing OrElse drv.Row IsNot _pending.Row Then Return
            If Not CommitRow() Then e.Cancel = True
        End Sub

        ' Down key on the last row starts a new row (the add row; AfterRowInsert).
        ' Delete key: the selected rows (or the active row) go, unless BeforeRowsDeleted cancels.
        Private Sub Dgv_KeyDown(sender As Object, e As KeyEventArgs) Handles Dgv.KeyDown
            OnKeyDown(e)
            If e.KeyCode = Keys.Down AndAlso _allowAdd AndAlso Not Dgv.ReadOnly AndAlso Cm IsNot Nothing AndAlso Cm.Position = Cm.Count - 1 Then
                Dim cur = If(Cm.Count = 0, Nothing, TryCast(Cm.Current, DataRowView))
                If cur IsNot Nothing AndAlso cur.IsNew Then Return
                UpdateData()
                Cm.AddNew()
                e.Handled = True
                Return
            End If
            If e.KeyCode <> Keys.Delete OrElse Dgv.IsCurrentCellInEditMode OrElse Not _allowDelete OrElse Dgv.ReadOnly Then Return
            Dim rows = SelectedRowList()
            If rows.Count = 0 AndAlso ActiveRow IsNot Nothing Then rows.Add(ActiveRow)
            If rows.Count = 0 Then Return
            e.Handled = True
            Dim b As New BeforeRowsDeletedEventArgs(rows.ToArray())
            ' The rows are deleted with no confirmation message, unlike the real grid, which by
            ' default asks the user to confirm before deleting.
            RaiseEvent BeforeRowsDeleted(Me, b)
            If b.Cancel Then Return
            _pending = Nothing
            For Each r In rows
                Dim drv = TryCast(r.Item, DataRowView)
                If drv IsNot Nothing Then drv.Delete()
            Next
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
        End Sub

        ' Only a selection made by the user or by code (active row, selected rows) is reported, and
        ' none in a disabled grid: the DataGridView's own reselection on binding and data changes
        ' is not.
        Private Sub Dgv_SelectionChanged(sender As Object, e As EventArgs) Handles Dgv.SelectionChanged
            If _syncing OrElse Not Enabled OrElse Not Dgv.IsSelecting Then Return
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs())
        End Sub

        Private Sub Dgv_CurrentCellChanged(sender As Object, e As EventArgs) Handles Dgv.CurrentCellChanged
            If _syncing Then Return
            RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
        End Sub

        Private Sub Dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles Dgv.CellFormatting
            If e.ColumnIndex < 0 Then Return
            Dim dd = ValueList(Dgv.Columns(e.ColumnIndex).DataPropertyName)
            If dd Is Nothing Then Return
            e.Value = dd.DisplayOf(e.Value)
            e.FormattingApplied = True
        End Sub

        Private Sub Dgv_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) Handles Dgv.CellParsing
            If e.ColumnIndex < 0 Then Return
            Dim dd = ValueList(Dgv.Columns(e.ColumnIndex).DataPropertyName)
            If dd Is Nothing Then Return
            Dim v = dd.ValueOf(Convert.ToString(e.Value))
            If v IsNot Nothing Then
                e.Value = v
                e.ParsingApplied = True
            End If
        End Sub

        Private Sub Dgv_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles Dgv.DataError
            ' Errors from the shown grid are dropped without any message. The real grid raises its
            ' Error event and by default shows an error message to the user.
            e.ThrowException = False
        End Sub

        Private Sub Dgv_KeyUp(sender As Object, e As KeyEventArgs) Handles Dgv.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub Dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles Dgv.MouseUp
            OnMouseUp(e)
        End Sub
    End Class

    ' The shown grid: knows while the user (mouse, keys) or the code selects.
    Friend Class ShownGrid
        Inherits DataGridView
        Friend IsSelecting As Boolean

        Friend Sub Selecting(act As Action)
            Dim was = IsSelecting
            IsSelecting = True
            Try
                act()
            Finally
                IsSelecting = was
            End Try
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Selecting(Sub() MyBase.OnMouseDown(e))
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            Dim done As Boolean
            Selecting(Sub() done = MyBase.ProcessDataGridViewKey(e))
            Return done
        End Function
    End Class

    ''' <summary>
    ''' Adds nothing to PrintDocument and draws no grid onto its pages, whereas the real class
    ''' prints the grid's rows.
    ''' </summary>
    Public Class UltraGridPrintDocument
        Inherits PrintDocument
    End Class

End Namespace
