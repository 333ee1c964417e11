''' <summary>
''' The add-in form that formAddIn lists as "Ästigkeit" and starts by its type name.
''' </summary>
Public Class FormAestigkeit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Ästigkeit"
    End Sub
End Class
