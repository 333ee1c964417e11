''' <summary>
''' On load, fills one text box with the shared error list and another with the shared hint list,
''' one entry per line; the copy button puts only the error text on the clipboard.
''' </summary>
Public Class formError

    Private Sub formError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fehler As Object
        If clsGlobal.serieErrorListen.GetFehlerliste.Count > 0 Then
            For Each fehler In clsGlobal.serieErrorListen.GetFehlerliste
                ' Each entry's ToString is appended after any text already in the box, so the
                ' result ends with a trailing newline.
                Me.tbError.Text = Me.tbError.Text & fehler.ToString & ControlChars.NewLine
            Next
        End If
        If clsGlobal.serieErrorListen.GetHinweisliste.Count > 0 Then
            For Each hinweis As Object In clsGlobal.serieErrorListen.GetHinweisliste
                Me.tbHinweis.Text = Me.tbHinweis.Text & hinweis.ToString & ControlChars.NewLine
            Next
        End If

    End Sub

    Private Sub btnEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnde.Click
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim errors As String
        errors = Me.tbError.Text
        ' This skips the copy when there are no errors, because SetText rejects an empty string.
        If errors <> "" Then
            My.Computer.Clipboard.SetText(errors)
        End If
    End Sub
End Class
