' Stands in for the Infragistics control suite: UltraCombo (on a ComboBox) and
' UltraDropDown (a grid column's value list; it shows nothing itself).

Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ' Value/display lookups over the bound list, shared by UltraCombo and UltraDropDown.
    Public MustInherit Class UltraDropDownBase
        Inherits UltraGridBase

        Private _valueMember As String
        Private _displayMember As String

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value
                OnMembersChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                OnMembersChanged()
            End Set
        End Property

        ''' <summary>
        ''' Only stored: nothing here passes it to the inner ComboBox, so it does not cap the rows
        ''' the drop-down lists, as the real property does.
        ''' </summary>
        Public Property MaxDropDownItems As Integer = 8

        Protected Overridable Sub OnMembersChanged()
        End Sub

        Private Function Field(item As Object, name As String) As Object
            If item Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(name) Then
                If TypeOf item Is DataRowView Then Return DirectCast(item, DataRowView)(0)
                Return item
            End If
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                If Not drv.Row.Table.Columns.Contains(name) Then Return Nothing
                Return drv(name)
            End If
            Dim p = TypeDescriptor.GetProperties(item)(name)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(item)
        End Function

        Friend Function ItemValue(item As Object) As Object
            Return Field(item, If(String.IsNullOrEmpty(_valueMember), _displayMember, _valueMember))
        End Function

        Friend Function ItemText(item As Object) As String
            Return TextOf(Field(item, If(String.IsNullOrEmpty(_displayMember), _valueMember, _displayMember)))
        End Function

        ' Index of the value in l (by default all rows of the list).
        Friend Function FindValue(value As Object, Optional l As IList = Nothing) As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            If l Is Nothing Then l = List
            For i = 0 To l.Count - 1
                If SameValue(ItemValue(l(i)), value) Then Return i
            Next
            Return -1
        End Function

        Friend Function DisplayOf(value As Object) As String
            Dim i = FindValue(value)
            If i < 0 Then Return TextOf(value)
            Return ItemText(List(i))
        End Function

        ' The rows that pass the band's column filters: the rows the drop-down offers.
        Friend Function Shown() As IList
            Return List.Cast(Of Object).Where(AddressOf PassesFilters).ToList()
        End Function

        ' Typed text is resolved among the offered rows.
        Friend Function ValueOf(text As String) As Object
            Dim l = Shown()
            For i = 0 To l.Count - 1
                If String.Equals(ItemText(l(i)), text, StringComparison.OrdinalIgnoreCase) Then Return ItemValue(l(i))
            Next
            Return Nothing
        End Function
    End Class

    Public Class UltraDropDown
        Inherits UltraDropDownBase

        Private _active As UltraGridRow
        Private _busy As Boolean

        Public Event AfterCloseUp As EventHandler(Of DropDownEventArgs)
        Public Event BeforeDropDown As EventHandler(Of CancelEventArgs)
        Public Event RowSelected As EventHandler(Of RowSelectedEventArgs)
        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)

        Protected Overrides ReadOnly Property UsesFormContext As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property ActiveRow As UltraGridRow
            Get
                Return _active
            End Get
        End Property

        Protected Overrides Sub OnDataBound()
            _active = Nothing
            If Cm IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
        End Sub

        ' The grid chose a value in a column that uses this list: a changed choice raises
        ' RowSelected and AfterCloseUp (not again while their handlers run).
        Friend Sub SelectValue(value As Object)
            Dim l = Shown()
            Dim i = FindValue(value, l)
            Dim r = If(i < 0, Nothing, RowOf(l(i)))
            If r Is _active OrElse _busy Then
                _active = r
                Return
            End If
            _active = r
            _busy = True
            Try
                RaiseEvent RowSelected(Me, New RowSelectedEventArgs(r))
                RaiseEvent AfterCloseUp(Me, New DropDownEventArgs())
            Finally
                _busy = False
            End Try
        End Sub
    End Class

    Public Class UltraCombo
        Inherits UltraDropDownBase

        Private WithEvents Cb As New ComboBox()
        Private _value As Object
        Private _filling As Boolean
        Private _sync As Boolean
        Private _open As Boolean
        ' The rows in the shown list, those that pass the column filters; the row of a value that
        ' the code set and the filters exclude.
        Private _shown As IList = New ArrayList()
        Private _kept As UltraGridRow

        Public Event AfterCloseUp As EventHandler
        Public Event BeforeDropDown As EventHandler(Of CancelEventArgs)
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Cb.Dock = DockStyle.Fill
            Controls.Add(Cb)
        End Sub

        ''' <summary>
        ''' Appearance, AutoCompleteMode and CharacterCasing are only stored and never reach the
        ''' inner ComboBox, so they change neither its look nor typed text. The real control applies
        ''' them.
        ''' </summary>
        Public Property Appearance As New Appearance()
        Public Property AutoCompleteMode As AutoCompleteMode
        Public Property CharacterCasing As CharacterCasing
        Public ReadOnly Property CheckedListSettings As New CheckedListSettings()
        Public ReadOnly Property Textbox As New TextBox()

        Public Property DropDownStyle As UltraComboStyle
            Get
                Return If(Cb.DropDownStyle = ComboBoxStyle.DropDownList, UltraComboStyle.DropDownList, UltraComboStyle.DropDown)
            End Get
            Set(value As UltraComboStyle)
                Cb.DropDownStyle = If(value = UltraComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property SyncWithCurrencyManager As Boolean
            Get
                Return _sync
            End Get
            Set(value As Boolean)
                If value = _sync Then Return
                _sync = value
                If DataSource IsNot Nothing Then Rebind()
            End Set
        End Property

        Protected Overrides ReadOnly Property UsesFormContext As Boolean
            Get
                Return _sync
            End Get
        End Property

        Protected Overrides Sub OnDataBound()
            Refill()
        End Sub

        Protected Overrides Sub OnMembersChanged()
            Refill()
        End Sub

        Protected Overrides Sub CmListChanged(sender As Object, e As ListChangedEventArgs)
            Refill()
        End Sub

        Friend Overrides Sub ApplyFilters()
            Refill()
        End Sub

        Private Sub Refill()
            _filling = True
            Try
                Cb.BeginUpdate()
                Cb.Items.Clear()
                _shown = Shown()
                For Each o In _shown
                    Cb.Items.Add(ItemText(o))
                Next
                Cb.EndUpdate()
                ShowValue(_value)
            Finally
                _filling = False
            End Try
        End Sub

        Private Sub ShowValue(value As Object)
            Dim i = FindValue(value, _shown)
            If i >= Cb.Items.Count Then i = -1
            Cb.SelectedIndex = i
            Dim k = If(i < 0, FindValue(value), -1)
            _kept = If(k < 0, Nothing, RowOf(List(k)))
            If i < 0 AndAlso Cb.DropDownStyle = ComboBoxStyle.DropDown Then Cb.Text = DisplayOf(value)
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                Dim old = _value
                _value = v
                _filling = True
                Try
                    ShowValue(v)
                Finally
                    _filling = False
                End Try
                SyncPosition()
                If Not SameValue(old, v) OrElse (old Is Nothing) <> (v Is Nothing) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Cb.Text
            End Get
            Set(value As String)
                Cb.Text = value
                If Cb.SelectedIndex < 0 Then _value = If(ValueOf(value), CObj(value))
            End Set
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                Dim i = Cb.SelectedIndex
                If i < 0 OrElse i >= _shown.Count Then Return _kept
                Return RowOf(_shown(i))
            End Get
            Set(row As UltraGridRow)
                If row Is Nothing Then
                    Value = Nothing
                Else
                    Value = ItemValue(row.Item)
                End If
            End Set
        End Property

        Private Sub SyncPosition()
            If Not _sync OrElse Cm Is Nothing Then Return
            Dim i = IndexOf(ActiveRow)
            If i >= 0 AndAlso i < Cm.Count Then Cm.Position = i
        End Sub

        Public ReadOnly Property IsDroppedDown As Boolean
            Get
                Return _open
            End Get
        End Property

        Public Sub ToggleDropdown()
            If _open Then
                CloseUp()
            Else
                Open()
            End If
        End Sub

        ' Opening raises BeforeDropDown (Cancel keeps it shut); closing raises AfterCloseUp.
        Private Sub Open()
            Dim c As New CancelEventArgs()
            RaiseEvent BeforeDropDown(Me, c)
            If c.Cancel Then Return
            _open = True
            If Not Cb.DroppedDown Then
                Try
                    Cb.DroppedDown = True
                Catch ex As Exception
                End Try
            End If
        End Sub

        Private Sub CloseUp()
            If Not _open Then Return
            _open = False
            If Cb.DroppedDown Then
                Try
                    Cb.DroppedDown = False
                Catch ex As Exception
                End Try
            End If
            RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Only CloseDropdown and FirstRow do anything here; any other action is ignored and still
        ''' returns True. The real control carries out the action and reports whether it could.
        ''' </summary>
        Public Function PerformAction(action As UltraComboAction) As Boolean
            Select Case action
                Case UltraComboAction.CloseDropdown
                    CloseUp()
                Case UltraComboAction.FirstRow
                    If _shown.Count > 0 Then ActiveRow = RowOf(_shown(0))
            End Select
            Return True
        End Function

        Private Sub Cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb.SelectedIndexChanged
            If _filling OrElse Cb.SelectedIndex < 0 OrElse Cb.SelectedIndex >= _shown.Count Then Return
            Dim v = ItemValue(_shown(Cb.SelectedIndex))
            If SameValue(v, _value) Then Return
            _value = v
            SyncPosition()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Cb_TextChanged(sender As Object, e As EventArgs) Handles Cb.TextChanged
            If Not _filling Then _kept = Nothing
            If Not _filling AndAlso Cb.DropDownStyle = ComboBoxStyle.DropDown AndAlso Cb.SelectedIndex < 0 AndAlso Cb.Focused Then
                Dim v = ValueOf(Cb.Text)
                _value = If(v, CObj(Cb.Text))
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
            OnTextChanged(e)
        End Sub

        Private Sub Cb_DropDown(sender As Object, e As EventArgs) Handles Cb.DropDown
            If Not _open Then Open()
            If Not _open Then Cb.DroppedDown = False
        End Sub

        Private Sub Cb_DropDownClosed(sender As Object, e As EventArgs) Handles Cb.DropDownClosed
            CloseUp()
        End Sub

        Private Sub Cb_KeyDown(sender As Object, e As KeyEventArgs) Handles Cb.KeyDown
            OnKeyDown(e)
        End Sub

        Private Sub Cb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cb.KeyPress
            OnKeyPress(e)
        End Sub

        Private Sub Cb_KeyUp(sender As Object, e As KeyEventArgs) Handles Cb.KeyUp
            OnKeyUp(e)
        End Sub
    End Class

End Namespace
