' Stands in for the Infragistics control suite: the editor controls, each on the
' matching WinForms control (ComboBox, NumericUpDown, TextBox, DateTimePicker).

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit

Namespace Infragistics.Win.UltraWinEditors

    Public MustInherit Class UltraEditorBase
        Inherits UserControl
        Implements ISupportInitialize

        Protected Sub Host(c As Control)
            c.Dock = DockStyle.Fill
            Controls.Add(c)
            Height = c.PreferredSize.Height
        End Sub

        Public Property Appearance As New Appearance()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraComboEditor
        Inherits UltraEditorBase

        Private WithEvents Cb As New ComboBox()
        Private _value As Object
        Private _filling As Boolean

        Public Event AfterCloseUp As EventHandler
        Public Event AfterExitEditMode As EventHandler

        Public Sub New()
            Host(Cb)
            Items.Changed = AddressOf Refill
            Editor.Owner = Me
        End Sub

        Public ReadOnly Property Items As New ValueListItemsCollection()
        Public ReadOnly Property Editor As New EmbeddableEditorBase()
        Public Property AlphaBlendMode As AlphaBlendMode
        Public Property LimitToList As Boolean
        Public Property NullText As String

        Private Sub Refill()
            _filling = True
            Try
                Cb.Items.Clear()
                For Each it In Items.List
                    Cb.Items.Add(it.ToString())
                Next
                ShowValue(_value)
            Finally
                _filling = False
            End Try
        End Sub

        Private Function Find(value As Object) As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            For i = 0 To Items.List.Count - 1
                If UltraWinGrid.UltraGridBase.SameValue(Items.List(i).DataValue, value) Then Return i
            Next
            Return -1
        End Function

        Private Sub ShowValue(value As Object)
            Dim i = Find(value)
            Cb.SelectedIndex = If(i < Cb.Items.Count, i, -1)
            If i < 0 Then Cb.Text = UltraWinGrid.UltraGridBase.TextOf(value)
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = v
                _filling = True
                Try
                    ShowValue(v)
                Finally
                    _filling = False
                End Try
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Cb.Text
            End Get
            Set(value As String)
                Cb.Text = value
                If Cb.SelectedIndex < 0 AndAlso Not LimitToList Then _value = value
            End Set
        End Property

        Private Sub Cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb.SelectedIndexChanged
            If _filling OrElse Cb.SelectedIndex < 0 OrElse Cb.SelectedIndex >= Items.List.Count Then Return
            _value = Items.List(Cb.SelectedIndex).DataValue
        End Sub

        Private Sub Cb_TextChanged(sender As Object, e As EventArgs) Handles Cb.TextChanged
            If Not _filling AndAlso Cb.SelectedIndex < 0 AndAlso Cb.Focused AndAlso Not LimitToList Then _value = Cb.Text
            OnTextChanged(e)
        End Sub

        Private Sub Cb_DropDownClosed(sender As Object, e As EventArgs) Handles Cb.DropDownClosed
            RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            ' Edit mode has ended when AfterExitEditMode is raised, though the control still holds the focus.
            Editor.Owner = Nothing
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
            Editor.Owner = Me
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class UltraNumericEditor
        Inherits UltraEditorBase

        Private ReadOnly Nud As New NumericUpDown()
        Private _type As NumericType
        Private _mask As String
        Private _null As Boolean

        Public Sub New()
            Nud.Minimum = -999999999999D
            Nud.Maximum = 999999999999D
            Host(Nud)
        End Sub

        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property MaskClipMode As MaskMode
        Public Property Nullable As Boolean
        Public Property NullText As String
        Public Property PromptChar As Char
        Public Property ShowInkButton As ShowInkButton
        Public Property TabNavigation As MaskedEditTabNavigation

        Public Property NumericType As NumericType
            Get
                Return _type
            End Get
            Set(value As NumericType)
                _type = value
                Places()
            End Set
        End Property

        Public Property MaskInput As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = value
                Places()
            End Set
        End Property

        Private Sub Places()
            Dim p = If(_type = NumericType.Integer, 0, 4)
            If Not String.IsNullOrEmpty(_mask) Then
                Dim i = _mask.IndexOf("."c)
                p = If(i < 0, 0, _mask.Length - i - 1)
            End If
            Nud.DecimalPlaces = p
        End Sub

        Public Property MinValue As Object
            Get
                Return Nud.Minimum
            End Get
            Set(value As Object)
                Nud.Minimum = CDec(value)
            End Set
        End Property

        Public Property Value As Object
            Get
                If _null Then Return DBNull.Value
                Select Case _type
                    Case NumericType.Double
                        Return CDbl(Nud.Value)
                    Case NumericType.Decimal
                        Return Nud.Value
                    Case Else
                        Return CInt(Nud.Value)
                End Select
            End Get
            Set(v As Object)
                _null = Nullable AndAlso (v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = ""))
                If v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then v = 0D
                Dim d = CDec(v)
                Nud.Value = Math.Min(Nud.Maximum, Math.Max(Nud.Minimum, d))
                If _null Then Nud.Text = ""
            End Set
        End Property

        Public Sub SelectAll()
            Nud.Select(0, Nud.Text.Length)
        End Sub

        Public Overrides Property Text As String
            Get
                Return Nud.Text
            End Get
            Set(value As String)
                Me.Value = value
            End Set
        End Property
    End Class

    Public Class UltraTextEditor
        Inherits UltraEditorBase

        Private ReadOnly Tb As New TextBox()

        Public Sub New()
            Host(Tb)
            AddHandler Tb.TextChanged, Sub(s, e) OnTextChanged(e)
        End Sub

        Public Property PasswordChar As Char
            Get
                Return Tb.PasswordChar
            End Get
            Set(value As Char)
                Tb.PasswordChar = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Tb.Text
            End Get
            Set(value As String)
                Tb.Text = value
            End Set
        End Property
    End Class

    Public Class UltraDateTimeEditor
        Inherits UltraEditorBase

        Private ReadOnly Dtp As New DateTimePicker()
        Private _null As Boolean

        Public Sub New()
            Host(Dtp)
        End Sub

        ''' <summary>
        ''' In this stub the setter assigns to its own argument, so setting DateTime leaves the
        ''' shown date unchanged; in Infragistics, setting DateTime sets the editor's date.
        ''' </summary>
        Public Property DateTime As Date
            Get
                Return Dtp.Value
            End Get
            Set(value As Date)
                Value = value
            End Set
        End Property

        Public Property MinDate As Date
            Get
                Return Dtp.MinDate
            End Get
            Set(value As Date)
                Dtp.MinDate = value
            End Set
        End Property

        Public Property Value As Object
            Get
                If _null Then Return Nothing
                Return Dtp.Value
            End Get
            Set(v As Object)
                _null = v Is Nothing OrElse TypeOf v Is DBNull
                If _null Then Return
                Dim d = CDate(v)
                If d < Dtp.MinDate Then d = Dtp.MinDate
                If d > Dtp.MaxDate Then d = Dtp.MaxDate
                Dtp.Value = d
            End Set
        End Property
    End Class

End Namespace
