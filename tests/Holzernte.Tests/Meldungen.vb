''' <summary>
''' Closes the message boxes that the program shows while a test runs and keeps their texts.
''' A WinForms timer ticks inside the modal loop of the box, finds it among the open forms and
''' closes it.
''' </summary>
Public Class Meldungen
    Implements IDisposable

    Public ReadOnly Texte As New List(Of String)
    Private ReadOnly tmr As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler tmr.Tick, AddressOf Schliessen
        tmr.Start()
    End Sub

    Private Sub Schliessen(sender As Object, e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.Modal Then
                ' Mono's message box draws its text itself and keeps it in a private field.
                Texte.Add(String.Join(" ", frm.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(frm)))) & " " & frm.Text)
                frm.DialogResult = DialogResult.OK
                frm.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
