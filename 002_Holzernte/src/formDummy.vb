''' <summary>
''' Test form whose only button closes it.
''' </summary>
Public Class formDummy

    Private Sub btnZurDummy_Click(sender As System.Object, e As System.EventArgs) Handles btnZurDummy.Click
        Me.Close()
    End Sub

End Class
