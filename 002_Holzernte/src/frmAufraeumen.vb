' A dialog that on load assigns its two connection components to the shared clsGlobal fields and
' shows the previous year. Its delete button then calls DeleteVorjahresergebnisse and reports the
' outcome in lblStatus.
Imports Holzernte.clsDB
Imports System.Windows.Forms

Public Class frmAufraeumen


    Private Sub pbtDeleteResRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtDeleteResRecords.Click

        Dim bolErfolgreich As Boolean

        ' The optResAlle choice becomes the Boolean argument, and the call's return value selects
        ' the status text.
        If optResAlle.Checked = True Then
            bolErfolgreich = DeleteVorjahresergebnisse(True)
        Else
            bolErfolgreich = DeleteVorjahresergebnisse(False)
        End If
        If bolErfolgreich = True Then
            lblStatus.Text = "Aufräumen erfolgreich durchgeführt"
        Else
            lblStatus.Text = "Aufräumen aufgrund eines Fehlers nicht vollständig durchgeführt"
        End If
    End Sub

    Private Sub frmAufraeumen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These are assigned on load, before the delete button can be clicked.
        clsGlobal.cnnDbHieb = DBConnection1
        clsGlobal.cnnDbWork = UserDBConnection1
        ' For example, a run in 2024 shows 2023.
        lblFWJDelete.Text = (Now.Year - 1).ToString
        lblStatus.Text = ""

    End Sub

    Private Sub pbtEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtEnde.Click
        Me.Close()
    End Sub
End Class
