''' <summary>
''' Master data: formstamm opened from form1HE's Stammdaten item on new databases.
''' </summary>
<Collection("Datenbank")>
Public Class StammdatenTests
    Implements IDisposable

    Private ReadOnly haupt As form1HE
    Private ReadOnly frm As formstamm
    Private ReadOnly strHieb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netHIEB.accdb")
    Private ReadOnly LadeTexte As List(Of String)

    Public Sub New()
        Programm.DatenbankenNeu()
        Using m As New Meldungen
            haupt = New form1HE
            haupt.Show()
            CType(Teil(haupt, "StammdatenToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            LadeTexte = m.Texte
        End Using
        frm = haupt.MdiChildren.OfType(Of formstamm)().First()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        haupt.Close()
        haupt.Dispose()
    End Sub

    Private Function Wert(ByVal strSQL As String) As String
        Return Sqlite(strHieb, strSQL)
    End Function

    <Fact>
    Public Sub Laden()
        Assert.Empty(LadeTexte)
        Assert.False(CType(Teil(haupt, "StammdatenToolStripMenuItem"), ToolStripMenuItem).Enabled)
    End Sub

End Class
