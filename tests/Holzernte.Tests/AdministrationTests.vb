<Collection("Datenbank")>
Public Class AdministrationTests
    Implements IDisposable

    Private ReadOnly haupt As form1HE
    Private ReadOnly frm As formadmin

    Public Sub New()
        DatenbankenNeu()
        haupt = New form1HE
        haupt.Show()
        Dim mnu As ToolStripMenuItem = Teil(haupt, "AdministrationToolStripMenuItem")
        Using m As New Meldungen
            mnu.PerformClick()
            Application.DoEvents()
            Console.WriteLine("MELD: " & String.Join(" | ", m.Texte))
        End Using
        frm = haupt.MdiChildren.OfType(Of formadmin).Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        haupt.Close()
        haupt.Dispose()
    End Sub

    <Fact>
    Public Sub Oeffnet()
        Assert.True(frm.Visible)
    End Sub
End Class
