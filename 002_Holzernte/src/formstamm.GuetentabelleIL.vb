' Handles the events that keep the quality tables in the dataset dsStamm in step with the
' database, along with printing, Excel export and the Sortiment new and delete buttons. Deletes
' cascade by hand: the child rows in Vor3GueteStamm, Vor3GueteBHD and Vor3GueteIL are deleted and
' written through their adapters before their parent row, and each table's AcceptChanges follows
' its own Update. Form-wide flags (blnedit, blnnewgut, blnnewBHD) decide which combo box or editor
' supplies the key values. In the IL grid, edits to StammAnt_pz are checked so the column's total
' stays at or below 100. The shared field lib_ultragrid.cbadcell carries a failed check from
' BeforeCellUpdate into BeforeRowUpdate, KeyUp and MouseUp.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System
Imports Infragistics.Win.UltraWinEditors

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

#Region "variable declaration"

#End Region

#Region "controls"

#End Region

#Region "Events - Guetentabelle"

    '#################################################################################################################################
    '   Guetentabelle
    '#################################################################################################################################

    Private Sub btnDeltbpgbasgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDeltbpgbasgut.Click
        Try
            ' The key is a leading 0 followed by the ucbGutBA and ucbGutQual values. It must match
            ' the primary key columns of Vor3GueteQualBA in count and order, or Rows.Find throws
            ' into the Catch block.
            Dim objfindrow() As Object = {0, ucbGutBA.Value, ucbGutQual.Value}
            Dim BaSel As DataRow = dsStamm.Tables("Vor3GueteQualBA").Rows.Find(objfindrow)
            If BaSel Is Nothing Then
                MsgBox("Baumart nicht gefunden")
            Else
                ' The shared connection is opened when it is closed and is left open afterwards,
                ' because nothing in this handler closes it.
                If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

                ' childRow, childRow2, r and r2 are not declared here, so they are shared with
                ' other handlers such as btndelBHD_Click and are overwritten on every delete.
                childRow = BaSel.GetChildRows("Vor3GueteQualBAVor3GueteIL")
                If childRow.Length > 0 Then
                    For Each r In childRow : r.Delete() : Next
                    daGutIL.Update(dsStamm, "Vor3GueteIL")
                    ' AcceptChanges right after each Update clears the Deleted state. The
                    ' RejectChanges calls in Catch can then no longer bring these rows back. If,
                    ' for example, the Vor3GueteBHD write fails, the IL deletions are already
                    ' final in both the database and the dataset.
                    dsStamm.Tables("Vor3GueteIL").AcceptChanges()
                End If

                ' This is a two-level cascade. Each BHD row's Stamm children are deleted and
                ' written before the BHD row itself is marked deleted. All BHD deletions are then
                ' sent in one Update after the loop.
                childRow = BaSel.GetChildRows("Vor3GueteQualBAVor3GueteBHD")
                If childRow.Length > 0 Then
                    For Each r In childRow
                        childRow2 = r.GetChildRows("Vor3GueteBHDVor3GueteStamm")
                        If childRow2.Length > 0 Then
                            For Each r2 In childRow2 : r2.Delete() : Next
                            ' This Update runs once for each BHD row that has Stamm children, and
                            ' each run writes every Stamm deletion still pending.
                            daGutST.Update(dsStamm, "Vor3GueteStamm")
                            dsStamm.Tables("Vor3GueteStamm").AcceptChanges()
                        End If
                        r.Delete()
                    Next

                    daucbGutBHD.Update(dsStamm, "Vor3GueteBHD")
                    dsStamm.Tables("Vor3GueteBHD").AcceptChanges()
                End If

                ' The parent row is deleted last, after all of its IL and BHD descendants have
                ' been written, so no child row is sent after its parent.
                BaSel.Delete()
                daGutQualBA.Update(dsStamm, "Vor3GueteQualBA")
                dsStamm.Tables("Vor3GueteQualBA").AcceptChanges()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)

            ' RejectChanges restores only changes that were not yet accepted. Tables that were
            ' already updated and accepted keep their deletions.
            dsStamm.Tables("Vor3GueteStamm").RejectChanges()
            dsStamm.Tables("Vor3GueteBHD").RejectChanges()
            dsStamm.Tables("Vor3GueteIL").RejectChanges()
            dsStamm.Tables("Vor3GueteQualBA").RejectChanges()

        Finally
            ' The grid is set back to its first row and the buttons return to browse state whether
            ' the delete succeeded or failed.
            If ugrGute.Rows.Count > 0 Then
                ugrGute.ActiveRow = ugrGute.Rows(0)
                ugrGute.PerformAction(UltraGridAction.ActivateRow)
            End If
            grpGutVor.Enabled = False
            ugrGute.Enabled = True
            btnchoosetbpgbasgut.Enabled = True
            btnExceltbpgbasgut.Enabled = False
            btnPrinttbpgbasgut.Enabled = False
            btnworktbpgBasGtu.Enabled = False
            btnSavetbpgbasgut.Enabled = False

            ' Only the ADMIN user group gets visible and enabled delete and new buttons. The same
            ' rule appears in btnchoosetbpgbasgut_Click and must be kept in step with it.
            If clsDB.strUGRUPPE = "ADMIN" Then
                btnDeltbpgbasgut.Enabled = True
                btnNewtbpgbasgut.Enabled = True

                btnDeltbpgbasgut.Visible = True
                btnNewtbpgbasgut.Visible = True
            Else
                btnDeltbpgbasgut.Enabled = False
                btnNewtbpgbasgut.Enabled = False

                btnDeltbpgbasgut.Visible = False
                btnNewtbpgbasgut.Visible = False
            End If
            ' Clearing blnedit keeps btnchoosetbpgbasgut_Click from asking whether to cancel an
            ' edit that no longer exists.
            blnedit = False
        End Try
    End Sub

    Private Sub btnchoosetbpgbasgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnchoosetbpgbasgut.Click

        ' During an edit, the user must confirm leaving it. Answering No leaves the form
        ' untouched. Answering Yes reloads through fillgutKoll before the buttons switch to browse
        ' state.
        If blnedit Then
            Lib_global.strmessage = " Wollen Sie den Editiervorgang abbrechen ? "
            Lib_global.msgbres = MsgBox(Lib_global.strmessage, MsgBoxStyle.YesNo, "Achtung")
            If Lib_global.msgbres = MsgBoxResult.No Then Exit Sub
            blnedit = False
            fillgutKoll()
        End If

        grpGutVor.Enabled = False
        ugrGute.Enabled = True
        btnchoosetbpgbasgut.Enabled = False
        btnExceltbpgbasgut.Enabled = True
        btnPrinttbpgbasgut.Enabled = True
        btnworktbpgBasGtu.Enabled = True
        If clsDB.strUGRUPPE = "ADMIN" Then
            btnDeltbpgbasgut.Enabled = True
            btnNewtbpgbasgut.Enabled = True

            btnDeltbpgbasgut.Visible = True
            btnNewtbpgbasgut.Visible = True
        Else
            btnDeltbpgbasgut.Enabled = False
            btnNewtbpgbasgut.Enabled = False

            btnDeltbpgbasgut.Visible = False
            btnNewtbpgbasgut.Visible = False
        End If
        btnSavetbpgbasgut.Enabled = False
    End Sub

    Private Sub ucbGutBHD_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ucbGutBHD.AfterCloseUp
        'Collektive einstellen
        If ucbGutBA.Value Is Nothing Then Exit Sub
        ' fillgutKoll runs only when both the ucbGutBA and ucbGutQual combos hold a value.
        If ucbGutQual.Value Is Nothing Then Exit Sub

        fillgutKoll()

    End Sub

    Private Sub ugrGute_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ugrGute.AfterRowActivate
        ' This uses the same guard as ucbGutBHD_AfterCloseUp: activating a row reloads only when
        ' both combo values are set.
        If ucbGutBA.Value Is Nothing Then Exit Sub
        If ucbGutQual.Value Is Nothing Then Exit Sub
        fillgutKoll()

    End Sub

    Private Sub uneBHD_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles uneBHD.Enter
        ' Selecting all text on entry makes typing replace the whole value, such as the 999
        ' placeholder set by btnnewBHD_Click.
        uneBHD.SelectAll()
    End Sub

    Private Sub ucbgutQualn_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ucbgutQualn.AfterCloseUp
        ' The group and btnIL become usable only after a value is chosen in ucbgutQualn.
        grpTeilkoll.Enabled = True
        btnIL.Enabled = True
    End Sub

    Private Sub btnnewBHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnnewBHD.Click
        ' The ucbGutBHD combo is swapped for the uneBHD numeric editor, preset to 999. blnnewBHD
        ' makes btndelBHD_Click read the BHD value from uneBHD instead of ucbGutBHD.
        uneBHD.Show()
        uneBHD.Value = 999
        ucbGutBHD.Hide()
        cleargut(True)
        blnnewBHD = True
        uneBHD.Focus()
    End Sub

    Private Sub btndelBHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btndelBHD.Click
        ' The early Exit Sub below still runs the Finally block, so cleargut and the grid refresh
        ' happen even when uneBHD is empty.
        Try

            If uneBHD.Value Is Nothing Then Exit Sub

            ' The key source depends on the flags. With blnnewgut set, the values come from
            ' ucbgutban, ucbgutQualn and uneBHD. Otherwise they come from ucbGutBA and ucbGutQual,
            ' plus uneBHD or ucbGutBHD depending on blnnewBHD. Example: blnnewgut False, blnnewBHD
            ' True and uneBHD 120 give the key {0, ucbGutBA value, ucbGutQual value, 120}.
            If blnnewgut Then
                intBA = ucbgutban.Value
                intQual = ucbgutQualn.Value
                intBHD = uneBHD.Value
                ' In the new-entry path, uneBHD is set back to 999 only after its value has been
                ' read.
                uneBHD.Value = 999
            Else
                intBA = ucbGutBA.Value
                intQual = ucbGutQual.Value

                If blnnewBHD Then
                    intBHD = uneBHD.Value
                Else
                    intBHD = ucbGutBHD.Value
                End If
            End If

            ' This key has four parts, one more than the Vor3GueteQualBA key, because the BHD
            ' value is added.
            Dim objfindrow() As Object = {0, intBA, intQual, intBHD}
            Dim BaSel As DataRow = dsStamm.Tables("Vor3GueteBHD").Rows.Find(objfindrow)

            If BaSel Is Nothing Then
                MsgBox("Keine BHD's zur Güte-Qualität gefunden!")
            Else

                If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

                ' Stamm children are written and accepted before the BHD row, so they stay deleted
                ' even if the later BHD write fails.
                childRow = BaSel.GetChildRows("Vor3GueteBHDVor3GueteStamm")

                If childRow.Length > 0 Then
                    For Each r In childRow : r.Delete() : Next
                    daGutST.Update(dsStamm, "Vor3GueteStamm")
                    dsStamm.Tables("Vor3GueteStamm").AcceptChanges()
                End If

                BaSel.Delete()
                daucbGutBHD.Update(dsStamm, "Vor3GueteBHD")
                dsStamm.Tables("Vor3GueteBHD").AcceptChanges()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Only Vor3GueteBHD is rolled back here, because the Stamm deletions were already
            ' accepted.
            dsStamm.Tables("Vor3GueteBHD").RejectChanges()

        Finally
            cleargut(True)
            ugrGute.PerformAction(UltraGridAction.ActivateRow)
            ucbGutBHD.Refresh()
        End Try

    End Sub

#End Region

#Region "Events - ILTabelle"

    '#################################################################################################################################
    '   ILTabelle
    '#################################################################################################################################

    Private Sub ugrGutIL_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ugrGutIL.AfterRowsDeleted
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            ' The grid has already removed the rows from Vor3GueteIL, and this Update writes those
            ' deletions. The adapter's default behaviour accepts the rows it wrote, so no separate
            ' AcceptChanges follows.
            daGutIL.Update(dsStamm.Tables("Vor3GueteIL"))

            If ugrGutIL.Rows.Count > 0 Then
                ' After a deletion the first remaining row becomes active, so ActiveRow still
                ' points to a row when any remain.
                ugrGutIL.ActiveRow = ugrGutIL.Rows(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' If the write fails, RejectChanges brings the deleted rows back into the dataset and
            ' so back into the grid.
            dsStamm.Tables("Vor3GueteIL").RejectChanges()
        End Try

    End Sub

    Private Sub ugrGutIL_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) _
    Handles ugrGutIL.AfterRowUpdate
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            ' Every committed row edit is written at once. RefreshSort then moves the edited row
            ' to its sorted place.
            daGutIL.Update(dsStamm.Tables("Vor3GueteIL"))
            ugrGutIL.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
        Catch ex As Exception
            MsgBox(ex.Message)
            dsStamm.Tables("Vor3GueteIL").RejectChanges()
        End Try
    End Sub

#End Region

#Region "Events - Drucken"

    '#################################################################################################################################
    '   Drucken
    '#################################################################################################################################

    Private Sub ugrGute_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) _
    Handles ugrGute.InitializePrintPreview
        ' FitWidthToPages = 1 scales the printout so all grid columns fit the width of a single
        ' page.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "Vorgabe-Güten am " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' The grid's printing replaces the <#> token with the current page number.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        e.PrintDocument.DocumentName = "Vorgabe-Güten"

    End Sub

    Private Sub btnExceltbpgGut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnExceltbpgbasgut.Click

        Try
            ' The export always goes to the same file name in clsDB.strEXCELExportPath. Any error,
            ' such as a missing folder, is only shown in a message box.
            UltraGridExcelExporter1.Export(ugrGute, clsDB.strEXCELExportPath & "\VorgabeGüten.xls")

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnPrinttbpgbasgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPrinttbpgbasgut.Click

        Try

            ' The white background applies only to the preview. ResetAppearance in Finally resets
            ' the whole layout appearance to its defaults, not just BackColor, even when the
            ' preview throws.
            ugrGute.DisplayLayout.Appearance.BackColor = Color.White
            ugrGute.PrintPreview()

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ugrGute.DisplayLayout.ResetAppearance()
        End Try


    End Sub

#End Region

#Region "Events - Sortiment"

    '#################################################################################################################################
    '   Sortimente
    '#################################################################################################################################
    Private Sub proofIL()

        ' cbadcell is cleared first, so a stale failure never survives a new check. Callers read
        ' it afterwards as the result: Nothing means the total is within 100.
        lib_ultragrid.cbadcell = Nothing

        intILsum = 0

        ' i and intILsum are not declared here, so they are shared with the rest of the form.
        i = 0
        Do While i < ugrGutIL.Rows.Count
            ' The sum uses each cell's displayed Text converted with CSng, and empty text makes
            ' CSng throw. Example: 40, 35 and 30 give 105, which fails; 40, 35 and 25 give exactly
            ' 100, which passes.
            intILsum = intILsum + CSng(ugrGutIL.Rows(i).Cells("StammAnt_pz").Text)
            i += 1
        Loop

        If intILsum > 100 Then

            ' The active row's cell is marked, not necessarily the row whose value pushed the
            ' total over 100.
            lib_ultragrid.cbadcell = ugrGutIL.ActiveRow.Cells("StammAnt_pz")

            Lib_global.strmessage = "Die Summe der IL-Prozente ist größer als 100 % !"
            Lib_global.msgbres = MsgBox(Lib_global.strmessage, MsgBoxStyle.Critical, "Achtung")
            ugrGutIL.PerformAction(UltraGridAction.ExitEditMode)
        End If
    End Sub


    '#################################################################################################################################
    '   ILTabelle
    '#################################################################################################################################

    Private Sub ugrGutIL_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) _
    Handles ugrGutIL.AfterRowInsert

        Try
            ' New IL rows get IDHerkunft 0 and the IDBa and IDGQual values of the pair shown for
            ' the current mode, which ties them to the parent on screen.
            If blnnewgut Then
                intBA = ucbgutban.Value
                intQual = ucbgutQualn.Value
            Else
                intBA = ucbGutBA.Value
                intQual = ucbGutQual.Value
            End If

            e.Row.Cells("IDHerkunft").Value = 0
            e.Row.Cells("IDBa").Value = intBA
            e.Row.Cells("IDGQual").Value = intQual

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    '#################################################################################################################################
    '   ILTabelle
    '#################################################################################################################################

    Private Sub ugrGutIL_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) _
    Handles ugrGutIL.BeforeCellUpdate

        ' The check runs only while the StammAnt_pz cell is active. Edits to other columns pass
        ' through unchecked.
        If ugrGutIL.ActiveRow.Cells("StammAnt_pz").IsActiveCell Then
            proofIL()

            If Not lib_ultragrid.cbadcell Is Nothing Then
                ' The failed check cancels the cell update and leaves edit mode. cbadcell stays
                ' set so the row handlers below can react.
                e.Cancel = True
                ugrGutIL.PerformAction(UltraGridAction.ExitEditMode, True, True)
            End If

        End If

    End Sub

    Private Sub ugrGutIL_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) _
    Handles ugrGutIL.BeforeRowUpdate

        ' The flag is used only once: the row commit is cancelled and cbadcell is cleared, so the
        ' next commit attempt is validated again.
        If Not lib_ultragrid.cbadcell Is Nothing Then
            e.Cancel = True
            lib_ultragrid.cbadcell = Nothing
        End If

    End Sub

    Private Sub ugrGutIL_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles ugrGutIL.KeyUp

        ' While a check has failed, each keystroke is marked handled and the active cell is forced
        ' back to the failing cell.
        If Not lib_ultragrid.cbadcell Is Nothing Then
            e.Handled = True
            ugrGutIL.ActiveCell = lib_ultragrid.cbadcell
            ugrGutIL.PerformAction(UltraGridAction.ExitEditMode, True, True)
        End If
    End Sub

    Private Sub ugrGutIL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles ugrGutIL.MouseUp

        ' This is the mouse counterpart of ugrGutIL_KeyUp: a click elsewhere puts the failing cell
        ' back as the active cell.
        If Not lib_ultragrid.cbadcell Is Nothing Then
            ugrGutIL.ActiveCell = lib_ultragrid.cbadcell
            ugrGutIL.PerformAction(UltraGridAction.ExitEditMode, True, True)
        End If

    End Sub

    Private Sub btnIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnIL.Click

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Each step stops the save when it returns False. The order is the check, then the key
            ' setup, then QualBA, then BHD, then the part collectives, so parents are saved before
            ' children.
            If proofsumteilkoll() = False Then Exit Sub

            setprimkey()

            If saveGutQualBA() = False Then Exit Sub

            If saveGutBHD() = False Then Exit Sub

            If saveteilkoll() = False Then Exit Sub

            ' The new-entry combos are hidden and the browse combos are shown again, so the form
            ' returns to browse layout.
            ucbGutBA.Show()
            ucbgutban.Hide()
            ucbGutQual.Show()
            ucbgutQualn.Hide()
            ucbGutBHD.Show()
            ugrGutIL.Show()
            ugrGutIL.Focus()
            btnIL.Hide()

            ' The last row is activated whenever the grid holds at least one row.
            If ugrGute.Rows.Count > 0 Then
                lib_ultragrid.rowakt = ugrGute.Rows(ugrGute.Rows.Count - 1)
                ugrGute.ActiveRow = lib_ultragrid.rowakt
                ' RefreshSortPosition moves the newly activated row to its sorted place in the
                ' grid.
                ugrGute.ActiveRow.RefreshSortPosition()
            End If
            fillgutKoll()

            ' With blnnewgut cleared, the insert and delete handlers read their keys from ucbGutBA
            ' and ucbGutQual.
            blnnewgut = False

            ucbGutBA.Enabled = False
            ucbGutQual.Enabled = False
            btnnewBHD.Enabled = True
            btndelBHD.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
            ' blnILsave is set in Finally, so it is True even when a step returned False or threw.
            blnILsave = True
        End Try
    End Sub
    Private Sub btnnewtbpgbassort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnnewtbpgbassort.Click

        Try

            tbctrlsorti.Enabled = True
            tbctrlsorti.SelectedIndex = 0

            blnnewSorti = True
            grpSorti.Enabled = True
            grpDefSort.Enabled = True
            grpBem.Enabled = True
            btnsavetbpgbassort.Enabled = True
            btndeltbpgbassort.Enabled = False
            ucbSorti.Enabled = False
            clearsorti()

            ' The new ID is 1 when the ucbSorti combo has no rows, and otherwise the value from
            ' GetLast plus 1. For example, a result of 7 shows 8 in txtsortiid. The test counts
            ' combo rows, not table rows.
            If ucbSorti.Rows.Count = 0 Then
                Lib_global.intlast = 1
            Else
                Lib_global.intlast = Lib_global.GetLast("IDSortiment", "Vor4Sortimente") + 1
            End If

            txtsortiid.Text = Lib_global.intlast

            intfirstgut = 0
            intlastgut = 0

            txtSorti.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btndeltbpgbassort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btndeltbpgbassort.Click

        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            ' A Sortiment that still has prices, as reported by proofgutex, is refused before any
            ' SQL runs.
            If proofgutex(txtsortiid.Text) Then
                MsgBox("Es sind bereits Preise zum Sortiment angelegt," & vbNewLine & "eine Löschung ist erst nach Löschung der Preise möglich!")
                Exit Sub
            End If

            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            ' The ID comes from CInt on txtsortiid.Text, so non-numeric text throws into the Catch
            ' block. Only rows whose WZUsed equals clsDB.intFalse are deleted. A used Sortiment
            ' stays in the table, with no message, while the form is still cleared.
            Lib_global.strsql = clsDB.strDelete & " FROM Vor4Sortimente WHERE (Vor4Sortimente.IDSortiment = " & CInt(txtsortiid.Text) & ") AND (Vor4Sortimente.WZUsed = " & clsDB.intFalse & ")"
            clsDB.sqlCommand = New OleDb.OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)
            clsDB.sqlCommand.ExecuteNonQuery()

            ' The SQL bypassed the dataset, so both the table and the combo source are cleared and
            ' filled again from the database.
            dsStamm.Tables("Vor4Sortimente").Clear()
            daSorti.Fill(dsStamm, "Vor4Sortimente")

            dsStamm.Tables("SelSortimente").Clear()
            daucbSorti.Fill(dsStamm, "SelSortimente")

            ucbSorti.Refresh()

            clearsorti()

            grpSorti.Enabled = False
            grpDefSort.Enabled = False
            grpBem.Enabled = False
            btnsavetbpgbassort.Enabled = False
            btndeltbpgbassort.Enabled = False
            btnnewtbpgbassort.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally always re-enables and focuses ucbSorti, even when the delete was refused or
            ' failed.
            blneditsort = False
            ucbSorti.Enabled = True
            ucbSorti.Focus()
        End Try
    End Sub

#End Region

End Class
