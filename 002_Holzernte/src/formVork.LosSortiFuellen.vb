' Copies the active row of the ugrLose grid into the sortiment edit controls of formVork, and
' exports or prints that grid. A selection change in ugrLose runs fillsorti, which reads the row
' column by column and turns DBNull into 0, "0" or False before assigning it to a control. The
' Excel export writes to a fixed file name under clsDB.strEXCELExportPath and opens a save dialog
' only when that file already exists. Printing sets a white background, opens the preview and then
' resets the layout appearance; ugrLose_InitializePrintPreview lays out the pages during that
' call.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid


Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the detail controls from ugrLose.ActiveRow, one column at a time. Any exception stops
    ''' the copy at the failing column and shows its message. This includes there being no active
    ''' row, or a cell value that cannot convert to the control's type. Controls set before that
    ''' point keep their new values, and the rest keep their old ones.
    ''' </summary>
    Private Sub fillsorti()
        Try
            ' Puts the panel into its closed priority state. The Los combo and priority grid are
            ' hidden, the toggle button again offers to show them, and the Los number is shown
            ' through lbllosNr instead.
            ucbeLos.Hide()
            UgrPrio.Hide()
            btnLosPrio.Text = "Los-Priorität einblenden"
            lbllosNr.Show()

            ' Each nullable column is tested for DBNull first so that the control gets a neutral
            ' value (0 or False) rather than DBNull itself.
            If ugrLose.ActiveRow.Cells("IDBa").Value Is DBNull.Value Then
                ucbBaLos.Value = 0
            Else
                ucbBaLos.Value = ugrLose.ActiveRow.Cells("IDBa").Value
            End If

            ' The collective number is copied in both branches. Only the Los number falls back to
            ' 0 in the combo and "0" in the label when the row has none.
            If ugrLose.ActiveRow.Cells("IDLosNr").Value Is DBNull.Value Then
                ucbeLos.Value = 0
                ' Text is the cell's display text, so this label shows what the grid shows for
                ' IDKollektiv.
                lblKollNr.Text = ugrLose.ActiveRow.Cells("IDKollektiv").Text
                lbllosNr.Text = "0"
            Else
                ucbeLos.Value = ugrLose.ActiveRow.Cells("IDLosNr").Value
                lblKollNr.Text = ugrLose.ActiveRow.Cells("IDKollektiv").Text
                lbllosNr.Text = ugrLose.ActiveRow.Cells("IDLosNr").Text
            End If

            If ugrLose.ActiveRow.Cells("Prioritaet").Value Is DBNull.Value Then
                ucbePrio.Value = 0
            Else
                ucbePrio.Value = ugrLose.ActiveRow.Cells("Prioritaet").Value
            End If

            If ugrLose.ActiveRow.Cells("HKSSorteID").Value Is DBNull.Value Then
                ucbHKSSort.Value = 0
            Else
                ucbHKSSort.Value = ugrLose.ActiveRow.Cells("HKSSorteID").Value
            End If

            If ugrLose.ActiveRow.Cells("GuetevonID").Value Is DBNull.Value Then
                ucbgutvSTH.Value = 0
            Else
                ucbgutvSTH.Value = ugrLose.ActiveRow.Cells("GuetevonID").Value
            End If

            If ugrLose.ActiveRow.Cells("GuetebisID").Value Is DBNull.Value Then
                ucbgutbSTH.Value = 0
            Else
                ucbgutbSTH.Value = ugrLose.ActiveRow.Cells("GuetebisID").Value
            End If

            If ugrLose.ActiveRow.Cells("NaechstAbschnittGute").Value Is DBNull.Value Then
                ucbgutnSTH.Value = 0
            Else
                ucbgutnSTH.Value = ugrLose.ActiveRow.Cells("NaechstAbschnittGute").Value
            End If

            ' The same GuetevonID and GuetebisID values also fill the IL pair of grade combos, so
            ' the STH and IL ranges always start out equal.
            If ugrLose.ActiveRow.Cells("GuetevonID").Value Is DBNull.Value Then
                ucbgutvIL.Value = 0
            Else
                ucbgutvIL.Value = ugrLose.ActiveRow.Cells("GuetevonID").Value
            End If

            If ugrLose.ActiveRow.Cells("GuetebisID").Value Is DBNull.Value Then
                ucbgutbIL.Value = 0
            Else
                ucbgutbIL.Value = ugrLose.ActiveRow.Cells("GuetebisID").Value
            End If

            If ugrLose.ActiveRow.Cells("Klammerstamm").Value Is DBNull.Value Then
                cbKlamm.Checked = False
            Else
                ' The cell value is converted to Boolean on assignment. A value that cannot
                ' convert throws and ends the fill in the Catch.
                cbKlamm.Checked = ugrLose.ActiveRow.Cells("Klammerstamm").Value
            End If

            ' Energieholzlos is read only when the database flag is set. Otherwise
            ' cbxEnergieholzLos keeps whatever state it had from the previous row.
            If clsGlobal.flagDBVersion82andHigher Then
                If ugrLose.ActiveRow.Cells("Energieholzlos").Value Is DBNull.Value Then
                    cbxEnergieholzLos.Checked = False
                Else
                    cbxEnergieholzLos.Checked = ugrLose.ActiveRow.Cells("Energieholzlos").Value
                End If
            End If


            If ugrLose.ActiveRow.Cells("Baumfallende").Value Is DBNull.Value Then
                cbB.Checked = False
            Else
                cbB.Checked = ugrLose.ActiveRow.Cells("Baumfallende").Value
            End If

            If ugrLose.ActiveRow.Cells("KranBaum").Value Is DBNull.Value Then
                cbK.Checked = False
            Else
                cbK.Checked = ugrLose.ActiveRow.Cells("KranBaum").Value
            End If

            If ugrLose.ActiveRow.Cells("Kranwipfel").Value Is DBNull.Value Then
                cbW.Checked = False
            Else
                cbW.Checked = ugrLose.ActiveRow.Cells("Kranwipfel").Value
            End If

            If ugrLose.ActiveRow.Cells("LaengeMin_m").Value Is DBNull.Value Then
                ucbeLMin.Value = 0
            Else
                ucbeLMin.Value = ugrLose.ActiveRow.Cells("LaengeMin_m").Value
            End If

            If ugrLose.ActiveRow.Cells("LaengeMax_m").Value Is DBNull.Value Then
                ucbeLMax.Value = 0
            Else
                ucbeLMax.Value = ugrLose.ActiveRow.Cells("LaengeMax_m").Value
            End If

            ' ZugabeWert feeds both ucbLaeZu and ucbeueberm, so both start with the same allowance
            ' value.
            If ugrLose.ActiveRow.Cells("ZugabeWert").Value Is DBNull.Value Then
                ucbLaeZu.Value = 0
            Else
                ucbLaeZu.Value = ugrLose.ActiveRow.Cells("ZugabeWert").Value
            End If

            If ugrLose.ActiveRow.Cells("ZugabeWert").Value Is DBNull.Value Then
                ucbeueberm.Value = 0
            Else
                ucbeueberm.Value = ugrLose.ActiveRow.Cells("ZugabeWert").Value
            End If


            If ugrLose.ActiveRow.Cells("ZugabeWert").Value Is DBNull.Value Then
                ucbeueberm.Value = 0
            Else
                ucbeueberm.Value = ugrLose.ActiveRow.Cells("ZugabeWert").Value
            End If

            ' The allowance unit is copied as display text with no DBNull branch. The label shows
            ' whatever text the grid gives for that cell.
            lblEH.Text = ugrLose.ActiveRow.Cells("ZugabeEinheit").Text

            If ugrLose.ActiveRow.Cells("ZugabeMin_cm").Value Is DBNull.Value Then
                uneLZugMincm.Value = 0
            Else
                uneLZugMincm.Value = ugrLose.ActiveRow.Cells("ZugabeMin_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("LaengeRund_m").Value Is DBNull.Value Then
                ' The rounding length is set through Text in both branches, so a null becomes the
                ' literal text "0".
                ucbRund.Text = "0"
            Else
                ucbRund.Text = ugrLose.ActiveRow.Cells("LaengeRund_m").Text
            End If

            If ugrLose.ActiveRow.Cells("EinheitMengeID").Value Is DBNull.Value Then
                ' The unit defaults to 1 rather than 0 when the row has none, unlike every other
                ' combo in this method.
                ucbEHBegr.Value = 1
            Else
                ucbEHBegr.Value = ugrLose.ActiveRow.Cells("EinheitMengeID").Value
            End If

            If ugrLose.ActiveRow.Cells("MengeMin").Value Is DBNull.Value Then
                ucbeVolmin.Value = 0
            Else
                ucbeVolmin.Value = ugrLose.ActiveRow.Cells("MengeMin").Value
            End If

            If ugrLose.ActiveRow.Cells("MengeMax").Value Is DBNull.Value Then
                ucbeVolmax.Value = 0
            Else
                ucbeVolmax.Value = ugrLose.ActiveRow.Cells("MengeMax").Value
            End If

            If ugrLose.ActiveRow.Cells("BHDMin_cm").Value Is DBNull.Value Then
                ucbeBHDmin.Value = 0
            Else
                ucbeBHDmin.Value = ugrLose.ActiveRow.Cells("BHDMin_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("BHDMax_cm").Value Is DBNull.Value Then
                ucbeBHDmax.Value = 0
            Else
                ucbeBHDmax.Value = ugrLose.ActiveRow.Cells("BHDMax_cm").Value
            End If

            ' The group caption follows the box. For a null value the box is cleared, and
            ' cbRind_CheckedChanged sets the caption for an unchecked box.
            If ugrLose.ActiveRow.Cells("DmDzmRind").Value Is DBNull.Value Then
                cbRind.Checked = False
            Else
                cbRind.Checked = ugrLose.ActiveRow.Cells("DmDzmRind").Value

                If cbRind.Checked Then
                    grpDurchm.Text = "Durchmesser (cm m.R.)"
                Else
                    grpDurchm.Text = "Durchmesser (cm o.R.)"
                End If
            End If

            If ugrLose.ActiveRow.Cells("DfMin_cm").Value Is DBNull.Value Then
                ucbeFussmin.Value = 0
            Else
                ucbeFussmin.Value = ugrLose.ActiveRow.Cells("DfMin_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("DfMax_cm").Value Is DBNull.Value Then
                ucbeFussmax.Value = 0
            Else
                ucbeFussmax.Value = ugrLose.ActiveRow.Cells("DfMax_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("DmMin_cm").Value Is DBNull.Value Then
                ucbeMittmin.Value = 0
            Else
                ucbeMittmin.Value = ugrLose.ActiveRow.Cells("DmMin_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("DmMax_cm").Value Is DBNull.Value Then
                ucbeMittmax.Value = 0
            Else
                ucbeMittmax.Value = ugrLose.ActiveRow.Cells("DmMax_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("DzMin_cm").Value Is DBNull.Value Then
                ucbeZopfmin.Value = 0
            Else
                ucbeZopfmin.Value = ugrLose.ActiveRow.Cells("DzMin_cm").Value
            End If

            If ugrLose.ActiveRow.Cells("DzMax_cm").Value Is DBNull.Value Then
                ucbeZopfmax.Value = 0
            Else
                ucbeZopfmax.Value = ugrLose.ActiveRow.Cells("DzMax_cm").Value
            End If

            ' lblZugabe receives the display text of ZugBezgrID, not its raw ID value.
            lblZugabe.Text = ugrLose.ActiveRow.Cells("ZugBezgrID").Text

            ' The sortiment name goes into txtSorti as display text, with no null fallback.
            txtSorti.Text = ugrLose.ActiveRow.Cells("Sortiment").Text

            If ugrLose.ActiveRow.Cells("entrindet").Value Is DBNull.Value Then
                cbent.Checked = False
            Else
                cbent.Checked = ugrLose.ActiveRow.Cells("entrindet").Value
            End If

            If ugrLose.ActiveRow.Cells("Mittenring").Value Is DBNull.Value Then
                cbMitt.Checked = False
            Else
                cbMitt.Checked = ugrLose.ActiveRow.Cells("Mittenring").Value
            End If

            If ugrLose.ActiveRow.Cells("Vermessen").Value Is DBNull.Value Then
                cbverm.Checked = False
            Else
                cbverm.Checked = ugrLose.ActiveRow.Cells("Vermessen").Value
            End If

            If ugrLose.ActiveRow.Cells("Abgelaengt").Value Is DBNull.Value Then
                cbabgelangt.Checked = False
            Else
                cbabgelangt.Checked = ugrLose.ActiveRow.Cells("Abgelaengt").Value
            End If

            If ugrLose.ActiveRow.Cells("Gesetzt").Value Is DBNull.Value Then
                cbges.Checked = False
            Else
                cbges.Checked = ugrLose.ActiveRow.Cells("Gesetzt").Value
            End If

            If ugrLose.ActiveRow.Cells("Abgelegt").Value Is DBNull.Value Then
                cbabgelegt.Checked = False
            Else
                cbabgelegt.Checked = ugrLose.ActiveRow.Cells("Abgelegt").Value
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ugrLose_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugrLose.AfterSelectChange
        ' Selecting another Los row always ends new-sortiment mode before the controls are
        ' refilled from the selected row.
        If blnnewsorti = True Then
            blnnewsorti = False
        End If
        ' Called on every selection change, so the detail controls always reflect the current
        ' active row.
        Call fillsorti()
    End Sub

    Private Sub btnExceltbpgvorLos_Click(sender As Object, e As EventArgs) Handles btnExceltbpgvorLos.Click
        'Auflisten der Hiebsdaten in Excel
        Try
            ' blnOK marks a cancelled save dialog, so the empty file name that follows ends
            ' silently instead of showing the failure message.
            Dim blnOK As Boolean = False
            ' The default target is HiebsLose.xls in the configured export folder. If that file
            ' does not exist yet, the export goes straight there without asking.
            Dim strDateiName As String = String.Format("{0}\HiebsLose.xls", clsDB.strEXCELExportPath)
            ' Only an existing file triggers the dialog, with the default path preselected. For
            ' example, if HiebsLose.xls is already there and the user picks OK, the chosen name is
            ' used; if the user cancels, the name becomes empty and blnOK is True.
            If My.Computer.FileSystem.FileExists(strDateiName) Then
                Dim opSaveAs As New SaveFileDialog
                opSaveAs.Filter = "Excel-Dateien (*.xls)|*.xls"
                opSaveAs.Title = "Speichern der Excel-Exportdatei"
                opSaveAs.FileName = strDateiName

                If opSaveAs.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    strDateiName = opSaveAs.FileName
                Else
                    strDateiName = String.Empty
                    blnOK = True
                End If
            End If

            If strDateiName <> String.Empty Then
                ' Exports the grid to the chosen path and then reports that path to the user.
                UltraGridExcelExporter1.Export(ugrLose, strDateiName)
                MsgBox("Datei exportiert nach: " & strDateiName)
            Else
                ' The failure message appears only when the name is empty and the dialog was not
                ' cancelled.
                If blnOK = False Then
                    MsgBox("Dateiexport schlug fehl, kein korrekter Datei-Pfad/Name " & strDateiName)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnPrinttbpgvorLos_Click(sender As Object, e As EventArgs) Handles btnPrinttbpgvorLos.Click
        Try
            ' The grid background is made white just for the preview.
            Me.ugrLose.DisplayLayout.Appearance.BackColor = Color.White
            ' PrintPreview raises InitializePrintPreview, which sets up the page layout before the
            ' dialog opens.
            ugrLose.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The Finally block runs after the preview closes or fails, so the grid's appearance
            ' is reset in either case.
            Me.ugrLose.DisplayLayout.ResetAppearance()
        End Try
    End Sub
    Private Sub ugrLose_InitializePrintPreview(sender As Object, e As CancelablePrintPreviewEventArgs) Handles ugrLose.InitializePrintPreview
        ' Scales the grid so all columns fit across one page width. Rows still flow over as many
        ' pages as they need.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 800
        e.PrintPreviewSettings.DialogWidth = 500
        e.PrintPreviewSettings.Zoom = 1

        ' The page header combines the Hieb-ID shown in ucbHiebID with Lib_global.strDate.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Lose zur Hieb-ID " & Me.ucbHiebID.Text & " am " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' The "<#>" token in the footer is replaced by the current page number when the pages are
        ' printed.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' Forces clipping of cell content that does not fit on the printed page.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes
        ' DocumentName is the name the print job carries in the print queue.
        e.PrintDocument.DocumentName = "Hiebs-Lose"
    End Sub
    Private Sub ucbeLos_AfterExitEditMode(sender As Object, e As EventArgs) Handles ucbeLos.AfterExitEditMode
        ' After the Los combo is edited, the label shown by fillsorti is kept in step with the
        ' chosen Los, using its display text.
        lbllosNr.Text = ucbeLos.Text
    End Sub
End Class
