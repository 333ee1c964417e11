' Handles part of the procedure (Verfahren) page of the master-data form: it enables or disables
' the piecework input controls to match the selected work type, and it writes edits to the
' procedure grid back to the database. Grid events change the shared dataset dsStamm, and the data
' adapters write it through clsDB.DBConnection1, which is opened first whenever it is closed. On a
' failed write the pending changes are rejected, so the grid shows the stored data again. clearTA
' puts the sub-task input controls back to their starting values.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports Infragistics.Win

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the group becomes visible; hiding it leaves every control as it was.
    ''' </summary>
    Private Sub grpEST_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpEST.VisibleChanged
        If grpEST.Visible Then
            ' First sets the default state for all work types, then lets the Select Case change
            ' only the controls that differ for the chosen type.
            grpTarif.Visible = False
            lblESTSeilG.Enabled = True
            uneESTSeilG.Enabled = True
            lblESTDef1Lohn.Enabled = False
            ucbLohnEST.Enabled = False
            lblGarantieLohn.Enabled = True
            uneGarantieLohn.Enabled = True
            lblVerdienstGr.Enabled = True
            uneVerdienstGr.Enabled = True
            lblSockel.Enabled = False
            uneSockel.Enabled = False
            lblESTSeilGSach.Enabled = True
            uneESTSeilGSach.Enabled = True
            lblESTMSSatz.Enabled = False
            uneESTMSSatz.Enabled = False
            lblESTWZGeldfakt.Enabled = True
            uneESTWZGFakt.Enabled = True
            lblStammhp.Enabled = False
            nudStammhp.Enabled = False
            ' For example, with ucbTA at 5 the seil, guarantee wage, earnings group, material cost
            ' and tool money controls are disabled, and the wage combo, machine rate and Stammhp
            ' are enabled. With 2 only Sockel is added, with 30 the tariff group is shown as well,
            ' and any other value keeps the defaults.
            Select Case CInt(ucbTA.Value)
                Case 2
                    lblSockel.Enabled = True
                    uneSockel.Enabled = True
                Case 5
                    lblESTSeilG.Enabled = False
                    uneESTSeilG.Enabled = False
                    lblESTDef1Lohn.Enabled = True
                    ucbLohnEST.Enabled = True
                    lblGarantieLohn.Enabled = False
                    uneGarantieLohn.Enabled = False
                    lblVerdienstGr.Enabled = False
                    uneVerdienstGr.Enabled = False
                    lblESTSeilGSach.Enabled = False
                    uneESTSeilGSach.Enabled = False
                    lblESTMSSatz.Enabled = True
                    uneESTMSSatz.Enabled = True
                    lblESTWZGeldfakt.Enabled = False
                    uneESTWZGFakt.Enabled = False
                    lblStammhp.Enabled = True
                    nudStammhp.Enabled = True
                Case 30
                    grpTarif.Visible = True
            End Select
        End If
    End Sub

    Private Sub ugrVerf_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrVerf.AfterRowInsert
        ' Only rows of the Vor6Verfahren band get keys here; rows in other bands are left alone.
        If e.Row.Band.ToString() = "Vor6Verfahren" Then
            e.Row.Cells("IDHerkunft").Value = Lib_IROM.intpbIDFHerkunft
            ' strhaving is a field of the form, and it is overwritten on each insert. With
            ' IDHerkunft 3 the filter is "IDHerkunft = 3".
            strhaving = "IDHerkunft = " & CStr(Lib_IROM.intpbIDFHerkunft)
            ' The new IDVerfahren is one more than the value GetMultiLast returns for that filter,
            ' so numbering runs separately for each IDHerkunft.
            e.Row.Cells("IDVerfahren").Value = Lib_global.GetMultiLast("IDHerkunft", "IDVerfahren", "Vor6Verfahren", strhaving) + 1
        End If
    End Sub

    Private Sub ugrVerf_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrVerf.AfterRowsDeleted
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If
            ' Deleted grid rows are written to the database at once, the sub-tasks that the
            ' relation deleted with them first.
            daVor6Teilarbeit.Update(dsStamm, "Vor6Teilarbeit")
            daVor6Verfahren.Update(dsStamm, "Vor6Verfahren")
        Catch a As Exception
            ' The message is shown before the rollback, so the error reaches the user even if the
            ' rollback fails.
            MsgBox(a.Message, MsgBoxStyle.OkOnly)
            ' RejectChanges brings the deleted rows back in both tables. It also drops any other
            ' changes in those tables that have not been written.
            dsStamm.Tables("Vor6Verfahren").RejectChanges()
            dsStamm.Tables("Vor6Teilarbeit").RejectChanges()
        End Try
    End Sub

    Private Sub ugrVerf_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrVerf.AfterRowUpdate
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If
            ' Only the procedure table is written here; sub-task rows are not part of this update.
            daVor6Verfahren.Update(dsStamm, "Vor6Verfahren")
        Catch a As Exception
            MsgBox(a.Message, MsgBoxStyle.OkOnly)
            ' Rejects every pending change in the table, not just the edited row, so the grid
            ' again matches the last state that was written or loaded.
            dsStamm.Tables("Vor6Verfahren").RejectChanges()
        End Try
    End Sub

    Private Sub clearTA()
        Try
            ' Puts the stored IDs back into the header label and the work type combo. Setting
            ' ucbTA may raise that control's change events.
            lblArbID.Text = CStr(intTA)
            ucbTA.Value = intArbID
            ucbEinsatz.Value = intEinsatz
            nudFLAnt.Value = 100
            ucbBegr.Value = 0
            nudBHD.Value = 7
            ucbHKSB.Value = 0
            uneESTSeilGSach.Value = 0
            ucbBauB.Value = -3
            uneMSSatz.Value = 0
            uneESTMSSatz.Value = 0
            uneWZGFakt.Value = 0
            uneESTWZGFakt.Value = 0
            uneMietsatz.Value = 0
            ucbZTMietsatz.Value = 0
            uneESTSeilG.Value = 0
            ucbLohn.Value = 1
            ucbLohnEST.Value = 1
            nudLNKPZ.Value = 0
            nudStLNK.Value = 0
            nudESTLNKPZ.Value = 0
            uneGarantieLohn.Value = 0
            uneVerdienstGr.Value = 0
            uneSockel.Value = 0
            nudZeitgrad.Value = 0
            uneZuAbA.Value = 0
            nudStammhp.Value = 0
            nudVorliefentfIL.Value = 0
            nudVorliefentfIS.Value = 0
            nudStossl.Value = 0
            cbHandentr.Checked = True
            ucbHeKlasse.Value = 0
            nudImSaft.Value = 0
            nudaSaft.Value = 0
            nudnach.Value = 0
            nudUZ.Value = 0
            uneMWST.Value = 0
            cbUMwSt.Checked = CBool(clsDB.intFalse)
            ' With the VAT checkbox unticked, the VAT amount field and its label are hidden to
            ' match.
            uneMWST.Visible = False
            lblMwst.Visible = False
            nudGruppe.Value = 0
            nudStGrp.Value = 0
            ucbMasch.Value = 0
            ucbStMasch.Value = 0
            nudFaktMas.Value = 1
            lblBezug.Text = "0"
            lblStBezText.Text = "0"
            nudLZuAb.Value = 1
            nudStZuAbschl.Value = 0
            ucbTarif.Value = 0
            nudEntf.Value = 0
            nudSeilKorr.Value = 0
            nud30.Value = 0
            nudArb.Value = 0
            nudArbp.Value = 0
            nudMSm.Value = 0
            nudMSp.Value = 0
            ucbStTarif.Value = 0
            ucbStEh.Value = 0
            ucbStLK.Value = 0
            uneStSachkost.Value = 0
            ucbStMwSt.Value = 0
            ucbStMwSt.Text = CStr(0)
            cbMwSt.Checked = CBool(clsDB.intFalse)
            nudDauer.Value = 0
            ucbLZ.Value = 0
            ucbLEH.Value = 0
            ucbArbeiter.Value = 0
            uneMS.Value = 0
            ucbAnzahl.Value = 0
            nudSoKo.Value = 0
        Catch a As Exception
            ' An exception from any one assignment skips all the resets after it, so those
            ' controls keep their previous values.
            MsgBox(a.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
End Class
