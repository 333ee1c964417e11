' Event handlers that keep the lot and assortment inputs consistent. cbB and cbK exclude each
' other, and zero length fields get default ranges. Choosing a lot copies its NbLb and IDKollektiv
' cells into labels, and cbW later reads lblNbLb. Choosing a ucbHKSSort row clears six checkboxes,
' calls showsorti and showlaeng, and copies the row's allowance settings. Setting lblEH fires
' lblEH_TextChanged, which shows or hides the minimum-cm inputs.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unchecking cbB here raises CheckStateChanged again, and that second call takes the outer
    ''' Else branch and does nothing.
    ''' </summary>
    Private Sub cbB_CheckStateChanged(sender As Object, e As EventArgs) Handles cbB.CheckStateChanged
        If cbB.CheckState = CheckState.Checked Then
            If cbK.CheckState = CheckState.Checked Then
                MsgBox("Baumfallende kann nicht mit Kranlänge Baum kombiniert werden!")
                cbB.CheckState = CheckState.Unchecked
                cbB.Focus()
            Else : End If
            ' CInt rounds, so a minimum of 0.4 counts as zero and becomes 3. The CSng checks in
            ' the other handlers would keep 0.4.
            If CInt(ucbeLMin.Value) = 0 Then
                ucbeLMin.Value = 3
            Else : End If
        Else : End If
    End Sub
    Private Sub cbK_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbK.CheckStateChanged
        If cbK.CheckState = CheckState.Checked Then
            If cbB.CheckState = CheckState.Checked Then
                MsgBox("Kranlänge Baum kann nicht mit Baumfallende kombiniert werden!")
                cbK.CheckState = CheckState.Unchecked
                cbK.Focus()
            End If
            If CSng(ucbeLMin.Value) = 0 Then
                ucbeLMin.Value = 3
            End If
            If CSng(ucbeLMax.Value) = 0 Then
                ucbeLMax.Value = 7
            End If
        End If

    End Sub
    Private Sub cbW_CheckStateChanged(sender As Object, e As EventArgs) Handles cbW.CheckStateChanged
        If cbW.CheckState = CheckState.Checked Then
            ' And evaluates both sides, so lblNbLb.Text must always convert to an integer. The lot
            ' handlers set it to "1" when there are no rows. The diameter group is disabled only
            ' for sort value 2 with NbLb 2.
            If CInt(ucbHKSSort.Value) = 2 And CInt(lblNbLb.Text) = 2 Then 'Baumweise geth
                grpDurchm.Enabled = False
            End If
            If CSng(ucbeLMin.Value) = 0 Then
                ucbeLMin.Value = 3
            End If
            If CSng(ucbeLMax.Value) = 0 Then
                ucbeLMax.Value = 7
            End If

        Else
            ' Unchecking re-enables the diameter group whatever the sort value is.
            grpDurchm.Enabled = True
        End If
    End Sub
    Private Sub ucbeLMax_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbeLMax.AfterCloseUp
        ' This runs only when the dropdown closes, so a typed value does not update these
        ' controls. A maximum of 8 leaves them disabled, while 8.5 with sort 1 enables them.
        If CSng(ucbeLMax.Value) > 8 And CInt(ucbHKSSort.Value) = 1 Then
            ucbgutnSTH.Enabled = True
            lblgutn.Enabled = True
        Else
            ucbgutnSTH.Enabled = False
            lblgutn.Enabled = False
        End If
    End Sub

    Private Sub ucbeLMax_AfterExitEditMode(sender As Object, e As EventArgs) Handles ucbeLMax.AfterExitEditMode
    End Sub

    Private Sub ucbBALos_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbBaLos.AfterCloseUp
        ' If no row is active, the first row is used. An empty list resets the labels to "1" and
        ' "0".
        If ucbBaLos.Rows.Count > 0 Then
            If IsNothing(ucbBaLos.ActiveRow) Then
                ucbBaLos.ActiveRow = ucbBaLos.Rows(0)
            End If
            lblNbLb.Text = ucbBaLos.ActiveRow.Cells("NbLb").Value
            lblKollNr.Text = ucbBaLos.ActiveRow.Cells("IDKollektiv").Value

        Else
            lblNbLb.Text = "1"
            lblKollNr.Text = "0"

        End If

    End Sub

    Private Sub ucbHKSSort_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbHKSSort.AfterCloseUp
        ' All six checkboxes are cleared first, so the Select Case below leaves at most one of
        ' them checked.
        cbent.Checked = False
        cbMitt.Checked = False
        cbverm.Checked = False
        cbabgelangt.Checked = False
        cbges.Checked = False
        cbabgelegt.Checked = False

        showsorti(ucbHKSSort.Value)
        ' This assumes ActiveRow is set after the dropdown closes. A Nothing row would throw here.
        showlaeng(ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value)
        lblZugabe.Text = ucbHKSSort.ActiveRow.Cells("ZugabeBez").Text
        ucbLaeZu.Value = ucbHKSSort.ActiveRow.Cells("ZugabeWert").Value
        uneLZugMincm.Value = ucbHKSSort.ActiveRow.Cells("ZugabeMin_cm").Text
        ucbeueberm.Value = ucbHKSSort.ActiveRow.Cells("ZugabeWert").Value
        ' Changing this text raises lblEH_TextChanged, which decides whether the minimum-cm field
        ' is visible.
        lblEH.Text = ucbHKSSort.ActiveRow.Cells("ZugabeEinheit").Text
        Select Case CInt(ucbHKSSort.Value)
            Case 1 ' Schadholz
                ucbgutvSTH.Value = intGutstandSTH
                ucbgutbSTH.Value = 0
                ' Sort 1 always overwrites the minimum length with 3. Sorts 2 and 3 fill only zero
                ' values. Any other value leaves the lengths unchanged.
                ucbeLMin.Value = 3
                ucbeMittmin.Value = intHKSKLKlein
                cbverm.Checked = True
            Case 2 'IL-Fichte
                ucbgutvIL.Value = intGutstandIL
                ucbgutbIL.Value = 0
                cbabgelangt.Checked = True
                If CSng(ucbeLMin.Value) = 0 Then
                    ucbeLMin.Value = 3
                End If
                If CSng(ucbeLMax.Value) = 0 Then
                    ucbeLMax.Value = 7
                End If
            Case 3 'IL-Ges
                ucbgutvIL.Value = intGutstandIL
                ucbgutbIL.Value = 0
                cbges.Checked = True
                If CSng(ucbeLMin.Value) = 0 Then
                    ucbeLMin.Value = 1
                End If
                If CSng(ucbeLMax.Value) = 0 Then
                    ucbeLMax.Value = 1
                End If
        End Select
    End Sub

    Private Sub ucbLaeZu_Leave(sender As Object, e As EventArgs) Handles ucbLaeZu.Leave
        ' Leaving the combo copies the selected row's Wert as its value. A missing or DBNull
        ' Einheit falls back to "%".
        ucbLaeZu.Value = ucbLaeZu.ActiveRow.Cells("Wert").Value
        If IsNothing(ucbLaeZu.ActiveRow.Cells("Einheit").Value) OrElse IsDBNull(ucbLaeZu.ActiveRow.Cells("Einheit").Value) Then
            lblEH.Text = "%"
        Else : lblEH.Text = ucbLaeZu.ActiveRow.Cells("Einheit").Value
        End If
        uneLZugMincm.Value = ucbLaeZu.ActiveRow.Cells("MindestWert_cm").Value
    End Sub
    Private Sub ucbHKSSort_Enter(sender As Object, e As EventArgs) Handles ucbHKSSort.Enter
        ' This warns when no lot is chosen yet and sends focus back to the lot combo.
        If IsNothing(ucbBaLos.Value) Then
            MsgBox("Bitte wählen Sie eine Baumart aus!")
            ucbBaLos.Focus()
        End If
    End Sub

    Private Sub lblEH_TextChanged(sender As Object, e As EventArgs) Handles lblEH.TextChanged
        If lblEH.Text = "cm" Then
            uneLZugMincm.Hide()
            lblZmincm.Hide()
            lblzugmin.Hide()
        Else
            ' The minimum field is shown only when no row is active or the row's group ID is 1.
            ' lblzugmin is shown for every non-cm unit.
            If IsNothing(ucbHKSSort.ActiveRow) OrElse CInt(ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value) = 1 Then
                uneLZugMincm.Show()
                lblZmincm.Show()
            End If
            lblzugmin.Show()
        End If
    End Sub
    Private Sub ucbHKSSort_ValueChanged(sender As Object, e As EventArgs) Handles ucbHKSSort.ValueChanged
        ' ValueChanged also refreshes the display when the value is set from code, not only after
        ' a dropdown selection.
        showsorti(ucbHKSSort.Value)
    End Sub
    Private Sub ucbBaLos_ValueChanged(sender As Object, e As EventArgs) Handles ucbBaLos.ValueChanged

        ' Unlike the AfterCloseUp handler, this tests the BALos table's row count rather than the
        ' combo's rows.
        If dsvork.Tables("BALos").Rows.Count > 0 Then
            If IsNothing(ucbBaLos.ActiveRow) Then
                ucbBaLos.ActiveRow = ucbBaLos.Rows(0)
            End If
            lblNbLb.Text = ucbBaLos.ActiveRow.Cells("NbLb").Value
            lblKollNr.Text = ucbBaLos.ActiveRow.Cells("IDKollektiv").Value

        Else
            lblNbLb.Text = "1"
            lblKollNr.Text = "0"
        End If
    End Sub

End Class
