' Drives the assortment editor, the length-allowance fields and the price grid on the form. The
' ucbHKSSort value decides which controls showsorti shows or enables, and the active row's
' ZugBezGrID decides which allowance fields showlaeng shows. The allowance combo and lblEH then
' refine what is visible. In the price grid ugrPreise, the FlagDPreis value of a Vor5Holzpreise
' row decides whether band 1 may be added to, deleted from or edited. Every committed row change
' or deletion is written at once through three data adapters to the dsStamm tables. The handlers
' and the two query helpers share form-level state: DBConnection1, strsql, sqlCommand, reader,
' intlast, blneditsort and blnnewSorti.
Imports General_Functions.DBOps
Imports DO_Access
Imports Infragistics.Win.UltraWinEditors
Imports System.Math
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinDataSource

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After the dropdown closes, ucbgutnSTH and its label are enabled only when the maximum length
    ''' is strictly above 8 and ucbHKSSort is 1. For example, 10 with 1 enables them, while 8 with 1
    ''' disables them. Non-numeric text shows a message and returns focus. VB's And is not
    ''' short-circuit, so both conversions are evaluated.
    ''' </summary>
    Private Sub ucbeLMax_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeLMax.AfterCloseUp
        If Not IsNumeric(ucbeLMax.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!", MsgBoxStyle.OkOnly)
            ucbeLMax.Focus()
        Else
            If CSng(ucbeLMax.Value) > 8 And CShort(ucbHKSSort.Value) = 1 Then

                ucbgutnSTH.Enabled = True
                lblgutn.Enabled = True
            Else
                ucbgutnSTH.Enabled = False
                lblgutn.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Repeats the close-up rule once editing ends and adds a check of the maximum against the
    ''' minimum.
    ''' </summary>
    Private Sub ucbeLMax_AfterExitEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeLMax.AfterExitEditMode
        If Not IsNumeric(ucbeLMax.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!", MsgBoxStyle.OkOnly)
            ucbeLMax.Focus()
        Else
            ' The checks run once the editor has left edit mode.
            If ucbeLMax.Editor.IsInEditMode = False Then
                If CSng(ucbeLMax.Value) > 8 And CShort(ucbHKSSort.Value) = 1 Then
                    ucbgutnSTH.Enabled = True
                    lblgutn.Enabled = True

                Else
                    ucbgutnSTH.Enabled = False
                    lblgutn.Enabled = False
                End If
                ' A maximum of 0 skips the comparison, so it acts as "no maximum". For example,
                ' max 4 with min 6 warns, but max 0 with min 6 does not. The warning only
                ' refocuses the field and does not reset the value.
                If CSng(ucbeLMax.Value) > 0 And CSng(ucbeLMax.Value) < CSng(ucbeLMin.Value) Then
                    MsgBox("Der Maximal-Längenwert ist kleiner als das Minimum!", MsgBoxStyle.OkOnly)
                    ucbeLMax.Focus()
                End If
            End If


        End If

    End Sub


    Private Sub ucbBASort_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbBASort.AfterCloseUp
        ' lblNbLb is read by showsorti case 3, where the value 2 disables grpDurchm.
        lblNbLb.Text = ucbBASort.ActiveRow.Cells("NbLb").Value

    End Sub

    Private Sub ucbHKSSort_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbHKSSort.AfterCloseUp
        ' The six check boxes are cleared before showsorti changes which of them are enabled.
        ' Otherwise a box ticked under the previous ucbHKSSort value could stay checked while
        ' disabled.
        cbent.Checked = False
        cbMitt.Checked = False
        cbverm.Checked = False
        cbabgelangt.Checked = False
        cbges.Checked = False
        cbabgelegt.Checked = False

        showsorti(ucbHKSSort.Value)
        ' ZugBezGrID picks between the allowance combo and ucbeueberm. Both receive the same
        ' ZugabeWert below, but only one is shown.
        showlaeng(ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value)
        lblZugabe.Text = ucbHKSSort.ActiveRow.Cells("ZugabeBez").Text
        ucbLaeZu.Value = ucbHKSSort.ActiveRow.Cells("ZugabeWert").Value
        uneLZugMincm.Value = ucbHKSSort.ActiveRow.Cells("ZugabeMin_cm").Text
        ucbeueberm.Value = ucbHKSSort.ActiveRow.Cells("ZugabeWert").Value
        ' Setting lblEH.Text raises lblEH_TextChanged, which hides or shows the minimum-cm fields
        ' for the new unit.
        lblEH.Text = ucbHKSSort.ActiveRow.Cells("ZugabeEinheit").Text
    End Sub

    ''' <summary>
    ''' Takes value, unit and minimum from the picked allowance row. The unit assignment triggers
    ''' lblEH_TextChanged, as in the ucbHKSSort close-up.
    ''' </summary>
    Private Sub ucbLaeZu_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbLaeZu.AfterCloseUp
        ucbLaeZu.Value = ucbLaeZu.ActiveRow.Cells("Wert").Value
        lblEH.Text = ucbLaeZu.ActiveRow.Cells("Einheit").Value
        uneLZugMincm.Value = ucbLaeZu.ActiveRow.Cells("MindestWert_cm").Value
    End Sub

    ''' <summary>
    ''' Re-applies the active allowance row when focus leaves, so a typed value is replaced by the
    ''' row's Wert.
    ''' </summary>
    Private Sub ucbLaeZu_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbLaeZu.Leave
        ucbLaeZu.Value = ucbLaeZu.ActiveRow.Cells("Wert").Value
        ' A missing unit falls back to "%", the same default clearsorti sets.
        If IsNothing(ucbLaeZu.ActiveRow.Cells("Einheit").Value) Then
            lblEH.Text = "%"
        Else
            lblEH.Text = ucbLaeZu.ActiveRow.Cells("Einheit").Value
        End If

        uneLZugMincm.Value = ucbLaeZu.ActiveRow.Cells("MindestWert_cm").Value
    End Sub

    Private Sub tbctrlsorti_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbctrlsorti.SelectedIndexChanged
        ' While an assortment is being edited, leaving tbpg3 asks for confirmation. Yes ends edit
        ' mode and returns to the selector; No switches back to tbpg3.
        If blneditsort Then
            If tbctrlsorti.SelectedTab.Name <> tbpg3.Name Then
                strmessage = _
                 " Wollen Sie den Editiervorgang abbrechen? "

                msgbres = MsgBox(strmessage, vbYesNo, "Achtung")

                If msgbres = vbYes Then
                    btnnewtbpgbassort.Enabled = True
                    blneditsort = False
                    ucbSorti.Focus()
                    ucbSorti.Enabled = True
                    ' A new assortment that is abandoned also disables the tab control again and
                    ' clears the new-record flag.
                    If blnnewSorti Then
                        tbctrlsorti.Enabled = False
                        blnnewSorti = False
                    End If
                Else
                    tbctrlsorti.SelectedTab = tbpg3
                End If

            End If
        Else
            ' Outside edit mode, tabs 0 and 1 re-enable the new button; other tab indexes leave it
            ' as it was.
            Select Case tbctrlsorti.SelectedIndex
                Case 0
                    btnnewtbpgbassort.Enabled = True

                Case 1
                    btnnewtbpgbassort.Enabled = True

                Case Else

            End Select
        End If


    End Sub
    ''' <summary>
    ''' Resets the assortment editor to empty-record defaults: id 0, today's date, unit "%",
    ''' ucbEHBegr 1 and all limits 0.
    ''' </summary>
    Private Sub clearsorti()
        ucbSorti.Value = ""
        ucbgutnSTH.Enabled = False
        lblgutn.Enabled = False
        txtsortiid.Text = 0
        txtSorti.Text = Nothing
        lblZBA.Text = Nothing
        lblZHKSSO.Text = Nothing
        lblZG1.Text = Nothing
        lblZG2.Text = Nothing
        lblZEHM.Text = Nothing
        udtesorti.Value = Now
        cbRind.Checked = False
        ucbBASort.Value = 0
        ucbHKSSort.Text = Nothing
        ucbgutvSTH.Text = Nothing
        ucbgutbSTH.Text = Nothing
        ucbgutnSTH.Text = Nothing
        ucbgutvIL.Text = Nothing
        ucbgutbIL.Text = Nothing
        cbKlamm.Checked = False
        cbB.Checked = False
        cbK.Checked = False
        cbW.Checked = False
        ucbeLMin.Value = 0
        ucbeLMax.Value = 0
        ucbLaeZu.Value = 0
        ucbeueberm.Value = 0
        lblEH.Text = "%"
        uneLZugMincm.Value = 0
        ucbRund.Value = 0
        ucbEHBegr.Value = 1
        ucbeVolmin.Value = 0
        ucbeVolmax.Value = 0
        ucbeMittmin.Value = 0
        ucbeMittmax.Value = 0
        ucbeZopfmin.Value = 0
        ucbeZopfmax.Value = 0
        cbent.Checked = False
        cbMitt.Checked = False
        cbverm.Checked = False
        cbabgelangt.Checked = False
        cbges.Checked = False
        cbabgelegt.Checked = False
        txtBemerk.Text = ""
    End Sub
    ''' <summary>
    ''' Values 1, 2 and 3 each set visibility and enabled state for the whole control set. Value 1
    ''' shows the STH combos, while 2 and 3 show the IL combos. Any other value leaves every control
    ''' as it was.
    ''' </summary>
    Private Sub showsorti(ByVal intHKS As Integer)

        Select Case intHKS
            Case 1
                ucbgutvIL.Hide()
                ucbgutbIL.Hide()
                ucbgutvSTH.Show()
                ucbgutbSTH.Show()
                lblKlamm.Enabled = True
                cbKlamm.Enabled = True
                grpIL.Enabled = False
                grpDurchm.Enabled = True
                ucbRund.Enabled = True
                lblRund.Enabled = True
                lblent.Enabled = True
                cbent.Enabled = True
                lblMitte.Enabled = True
                cbMitt.Enabled = True
                lblverm.Enabled = True
                cbverm.Enabled = True
                lblabgelangt.Enabled = True
                cbabgelangt.Enabled = True
                lblges.Enabled = False
                cbges.Enabled = False
                lblabgelegt.Enabled = False
                cbabgelegt.Enabled = False
                ucbgutnSTH.Enabled = True
                lblgutn.Enabled = True
            Case 2
                ucbgutvIL.Show()
                ucbgutbIL.Show()
                ucbgutvSTH.Hide()
                ucbgutbSTH.Hide()
                lblKlamm.Enabled = False
                cbKlamm.Enabled = False
                grpIL.Enabled = True
                grpDurchm.Enabled = True
                ucbRund.Enabled = True
                lblRund.Enabled = True
                lblent.Enabled = False
                cbent.Enabled = False
                lblMitte.Enabled = False
                cbMitt.Enabled = False
                lblverm.Enabled = True
                cbverm.Enabled = True
                lblabgelangt.Enabled = True
                cbabgelangt.Enabled = True
                lblges.Enabled = False
                cbges.Enabled = False
                lblabgelegt.Enabled = False
                cbabgelegt.Enabled = False
                ucbgutnSTH.Enabled = False
                lblgutn.Enabled = False

            Case 3
                ucbgutvIL.Show()
                ucbgutbIL.Show()
                ucbgutvSTH.Hide()
                ucbgutbSTH.Hide()
                lblKlamm.Enabled = False
                cbKlamm.Enabled = False
                grpIL.Enabled = False
                ' Only in case 3, grpDurchm depends on lblNbLb, which is filled from ucbBASort's
                ' NbLb cell; the value 2 disables it.
                If CShort(lblNbLb.Text) = 2 Then
                    grpDurchm.Enabled = False
                Else
                    grpDurchm.Enabled = True
                End If
                ucbRund.Enabled = False
                lblRund.Enabled = False
                lblent.Enabled = False
                cbent.Enabled = False
                lblMitte.Enabled = False
                cbMitt.Enabled = False
                lblverm.Enabled = False
                cbverm.Enabled = False
                lblabgelangt.Enabled = False
                cbabgelangt.Enabled = False
                lblges.Enabled = True
                cbges.Enabled = True
                lblabgelegt.Enabled = True
                cbabgelegt.Enabled = True
                ucbgutnSTH.Enabled = False
                lblgutn.Enabled = False
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Toggling FlagDPreis sets add, delete and update permission for all of band 1 in one step.
    ''' The setting therefore stays until another row is activated or the flag changes again.
    ''' </summary>
    Private Sub ugrPreise_AfterCellUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugrPreise.AfterCellUpdate
        If e.Cell.Column.Key = "FlagDPreis" Then
            If CBool(e.Cell.Value) Then
                ugrPreise.DisplayLayout.Bands(1).Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
                ugrPreise.DisplayLayout.Bands(1).Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
                ugrPreise.DisplayLayout.Bands(1).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
            Else
                ugrPreise.DisplayLayout.Bands(1).Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                ugrPreise.DisplayLayout.Bands(1).Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                ugrPreise.DisplayLayout.Bands(1).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End If
        End If
    End Sub

    Private Sub ugrPreise_AfterRowInsert(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrPreise.AfterRowInsert
        ' New Vor5Holzpreise rows get IDPreis as the value GetLast returns for that column plus
        ' one. For example, 41 yields 42. HerkunftID is set to 0 and Datum to dtakt. intlast is
        ' zeroed afterwards so no stale value remains.
        If e.Row.Band.ToString = "Vor5Holzpreise" Then
            intlast = GetLast("IDPreis", "Vor5Holzpreise") + 1
            e.Row.Cells("IDPreis").Value = intlast
            e.Row.Cells("HerkunftID").Value = 0
            e.Row.Cells("Datum").Value = dtakt
            intlast = 0
        End If

    End Sub

    ''' <summary>
    ''' Deletions are saved immediately, adapter by adapter in a fixed order.
    ''' </summary>
    Private Sub ugrPreise_AfterRowsDeleted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ugrPreise.AfterRowsDeleted

        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            daZuAbschlag.Update(dsStamm, "Vor5ZuAbschlag")
            daKLpreis.Update(dsStamm, "Vor5KLPreise")
            daHolzpreis.Update(dsStamm, "Vor5Holzpreise")
        Catch ex As Exception
            ' On any failure all three tables reject their pending changes. With ADO.NET's default
            ' accept-on-update, tables an earlier adapter already saved have nothing left to
            ' reject, so only unsaved edits are discarded.
            MsgBox(ex.Message)
            dsStamm.Tables("Vor5ZuAbschlag").RejectChanges()
            dsStamm.Tables("Vor5KLPreise").RejectChanges()
            dsStamm.Tables("Vor5Holzpreise").RejectChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Each committed row edit is saved right away with the same three-adapter sequence and the
    ''' same rollback as deletions.
    ''' </summary>
    Private Sub ugrPreise_AfterRowUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrPreise.AfterRowUpdate
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            daZuAbschlag.Update(dsStamm, "Vor5ZuAbschlag")
            daKLpreis.Update(dsStamm, "Vor5KLPreise")
            daHolzpreis.Update(dsStamm, "Vor5Holzpreise")
        Catch ex As Exception
            MsgBox(ex.Message)
            dsStamm.Tables("Vor5ZuAbschlag").RejectChanges()
            dsStamm.Tables("Vor5KLPreise").RejectChanges()
            dsStamm.Tables("Vor5Holzpreise").RejectChanges()
        End Try
    End Sub

    Private Sub ugrPreise_BeforeRowActivate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrPreise.BeforeRowActivate
        Dim Flag As Boolean

        ' The add row only gets a default WZPreisKZ of False, and band 1 permissions are left
        ' unchanged for it.
        If e.Row.IsAddRow Then
            If e.Row.Band.ToString = "Vor5Holzpreise" Then
                e.Row.Cells("WZPreisKZ").Value = False

            End If

        Else
            ' A Vor5Holzpreise row reads its own FlagDPreis, while any other row reads its
            ' parent's. Activating a child row therefore keeps band 1 permissions in step with the
            ' price row above it.
            If e.Row.Band.ToString = "Vor5Holzpreise" Then
                Flag = e.Row.Cells("FlagDPreis").Value
            Else
                Flag = e.Row.ParentRow.Cells("FlagDPreis").Value
            End If
            If Flag = True Then
                ugrPreise.DisplayLayout.Bands(1).Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
                ugrPreise.DisplayLayout.Bands(1).Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
                ugrPreise.DisplayLayout.Bands(1).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
            Else
                ugrPreise.DisplayLayout.Bands(1).Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                ugrPreise.DisplayLayout.Bands(1).Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                ugrPreise.DisplayLayout.Bands(1).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End If
        End If

    End Sub

    Private Sub btnExceltbpgbaspreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgbaspreis.Click
        Try
            ' Exports the grid, with its current layout, to a fixed file name in
            ' strEXCELExportPath. Errors are only shown in a message.
            UltraGridExcelExporter1.Export(ugrPreise, strEXCELExportPath & "\VorgabePreise.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnPrinttbpgbaspreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgbaspreis.Click
        Try
            ' The background is set to white for the preview. Finally resets the whole layout
            ' appearance whether or not the preview succeeds.
            ugrPreise.DisplayLayout.Appearance.BackColor = Color.White
            ugrPreise.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrPreise.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any Vor5Holzpreise row has this sortid with INAKT equal to intFalse. Any
    ''' exception also returns True after a message, so a failed lookup counts as "found".
    ''' </summary>
    Private Function proofgutex(ByVal sortid As Integer) As Boolean
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT IDSortiment, INAKT, WZPreisKZ, WZUSED FROM Vor5Holzpreise " & _
                     " WHERE ((IDSortiment = ?)" & _
                     " AND (INAKT = ?))"
            ' OleDb binds "?" placeholders by position, so parameters must be added in placeholder
            ' order; their names are not matched.
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDSortiment", sortid)
            sqlCommand.Parameters.AddWithValue("@INAKT", CInt(intFalse))

            reader = sqlCommand.ExecuteReader()
            If reader.HasRows Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return True
        Finally
            reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as proofgutex: True when Vor5KLPreise has any row for preisid, and also True on
    ''' error.
    ''' </summary>
    Private Function proofpreise(ByVal preisid As Integer) As Boolean
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT * FROM Vor5KLPreise " & _
                     " WHERE (IDPreis = ?)"
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDPreis", preisid)

            reader = sqlCommand.ExecuteReader()
            If reader.HasRows Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return True
        Finally
            reader.Close()
        End Try
    End Function
    ''' <summary>
    ''' Bezgr 1 shows the allowance combo with its minimum-cm field and hides ucbeueberm; any other
    ''' value does the reverse.
    ''' </summary>
    Private Sub showlaeng(ByVal Bezgr As Integer)
        If Bezgr = 1 Then
            ucbLaeZu.Show()
            lblZmincm.Show()
            uneLZugMincm.Show()
            ucbeueberm.Hide()

        Else
            ucbLaeZu.Hide()
            lblZmincm.Hide()
            uneLZugMincm.Hide()
            ucbeueberm.Show()

        End If

    End Sub

    Private Sub ucbHKSSort_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbHKSSort.Enter
        ' Entering ucbHKSSort with no ucbBASort value warns and moves focus back, so showsorti's
        ' case 3 does not run without lblNbLb being set.
        If IsNothing(ucbBASort.Value) Then
            MsgBox("Bitte wählen Sie eine Baumart aus!", MsgBoxStyle.OkOnly)
            ucbBASort.Focus()
        End If
    End Sub

    Private Sub lblEH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEH.TextChanged
        ' A "cm" unit hides the minimum fields. Otherwise lblzugmin is always shown, but the
        ' minimum field returns only without an active row or when ZugBezGrID is 1, matching
        ' showlaeng.
        If lblEH.Text = "cm" Then
            uneLZugMincm.Hide()
            lblZmincm.Hide()
            lblzugmin.Hide()
        Else
            If IsNothing(ucbHKSSort.ActiveRow) OrElse CInt(ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value) = 1 Then
                uneLZugMincm.Show()
                lblZmincm.Show()
            End If
            lblzugmin.Show()
        End If
    End Sub

    ''' <summary>
    ''' The group caption follows cbRind: checked gives "m.R." and unchecked gives "o.R.".
    ''' </summary>
    Private Sub cbRind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cbRind.Checked Then
            grpDurchm.Text = "Durchmesser (cm m.R.)"
        Else
            grpDurchm.Text = "Durchmesser (cm o.R.)"
        End If
    End Sub

    ''' <summary>
    ''' grpIL is enabled only by showsorti case 2. In that state a missing B/K/W choice produces a
    ''' message but does not stop anything.
    ''' </summary>
    Private Sub Checkcb()
        If grpIL.Enabled = True Then
            If cbK.Checked = False And cbW.Checked = False And cbB.Checked = False Then
                MsgBox("Keine IL-Angaben B/K/W !")
            End If
        End If

    End Sub

End Class
