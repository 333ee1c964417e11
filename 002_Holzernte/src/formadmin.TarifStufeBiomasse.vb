' Print, Excel export and save handlers for the admin form's tariff grids (ugrWV, ugrMGVStufe,
' ugrWINDStufe, ugrWVStufe) and for the biomass and Stoffgehalt definition grids. A print button
' paints the grid white and calls PrintPreview. That raises the grid's InitializePrintPreview
' handler, which builds a titled, page-numbered layout. The button then resets the grid
' appearance. Export buttons write a grid to a fixed file name under clsDB.strEXCELExportPath.
' Edits reach the database through the data adapters, which push pending changes of the matching
' dsAdmin table. The Imports of System.Drawing.Color lets White be written unqualified.
Imports System.Drawing.Color
Imports Holzernte.Lib_global

Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs inside ugrWV.PrintPreview before the dialog appears. FitWidthToPages = 1 shrinks all
    ''' columns onto one page width, while rows may still run over several pages. Zoom 1 opens the
    ''' preview at 100 percent.
    ''' </summary>
    Private Sub ugrWV_InitializePrintPreview(ByVal sender As Object,
                                             ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrWV.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1
        ' strDate is read each time the preview opens, so the header shows whatever value it holds
        ' at that moment.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "WV-Tarife am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' "<#>" is the grid's page-number token, so the footer reads "Seite 1", "Seite 2" and so
        ' on.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' DocumentName is the job name the print spooler shows.
        e.PrintDocument.DocumentName = "WV-Tarife"
    End Sub

    ''' <summary>
    ''' The white background applies only for the print. Finally runs whether PrintPreview succeeds
    ''' or throws. ResetAppearance clears the whole layout-level appearance, not just BackColor, so
    ''' any other appearance set on DisplayLayout elsewhere is lost too.
    ''' </summary>
    Private Sub btnPrinttbpgWV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnPrinttbpgWV.Click
        Try
            ugrWV.DisplayLayout.Appearance.BackColor = White
            ugrWV.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrWV.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Each export writes the same path. A missing folder or a file held open elsewhere surfaces
    ''' only as a message box, and nothing is retried.
    ''' </summary>
    Private Sub btnExceltbpgWV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnExceltbpgWV.Click
        Try
            UltraGridExcelExporter2.Export(ugrWV, clsDB.strEXCELExportPath & "\WVTarife.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnExceltbpgMGVStufe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnExceltbpgMGVStufe.Click
        Try
            UltraGridExcelExporter2.Export(ugrMGVStufe, clsDB.strEXCELExportPath & "\MGVStufe.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' AfterRowUpdate fires once a row's edits are committed to its DataRow. Update then sends
    ''' every pending change of Def1TarifTabMGVStufe, not only this row. An exception from Update is
    ''' not caught here.
    ''' </summary>
    Private Sub ugrMGVStufe_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMGVStufe.AfterRowUpdate
        daDef1TarifTabMGVStufe.Update(dsAdmin, "Def1TarifTabMGVStufe")
    End Sub

    ''' <summary>
    ''' Same page layout as the WV tariff preview, with the MGV title and job name. The five
    ''' InitializePrintPreview handlers must be changed together to keep printouts alike.
    ''' </summary>
    Private Sub ugrMGVStufe_InitializePrintPreview(ByVal sender As Object,
                                             ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrMGVStufe.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = "MGV-Tarif-Stufen am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        e.PrintDocument.DocumentName = "MGV-Tarif-Stufen"
    End Sub

    ''' <summary>
    ''' Same paint, preview and reset sequence as the WV print button. The reset in Finally keeps
    ''' the on-screen grid from staying white after an error.
    ''' </summary>
    Private Sub btnPrinttbpgMGVStufe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnPrinttbpgMGVStufe.Click
        Try
            ugrMGVStufe.DisplayLayout.Appearance.BackColor = White
            ugrMGVStufe.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrMGVStufe.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Saves all pending changes of Def1TarifTabWINDStufe after any committed row edit, with no
    ''' error handling of its own.
    ''' </summary>
    Private Sub ugrWINDStufe_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrWINDStufe.AfterRowUpdate
        daDef1TarifTabWINDStufe.Update(dsAdmin, "Def1TarifTabWINDStufe")
    End Sub

    ''' <summary>
    ''' Raised by ugrWINDStufe.PrintPreview from btnPrintbpgWINDStufe_Click. The header date again
    ''' comes from strDate.
    ''' </summary>
    Private Sub ugrWINDStufe_InitializePrintPreview(ByVal sender As Object,
                                             ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrWINDStufe.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = "WIND-Tarif-Stufen am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        e.PrintDocument.DocumentName = "WIND-Tarif-Stufen"
    End Sub

    ''' <summary>
    ''' Writes WINDStufe.xls into the configured export folder, replacing the path's contents on
    ''' each run.
    ''' </summary>
    Private Sub btnExceltbpgWINDStufe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnExceltbpgWINDStufe.Click
        Try
            UltraGridExcelExporter2.Export(ugrWINDStufe, clsDB.strEXCELExportPath & "\WINDStufe.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Print button for the WIND grid. The appearance reset in Finally restores the screen colours
    ''' even when the preview fails.
    ''' </summary>
    Private Sub btnPrintbpgWINDStufe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnPrintbpgWINDStufe.Click
        Try
            ugrWINDStufe.DisplayLayout.Appearance.BackColor = White
            ugrWINDStufe.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrWINDStufe.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Exports the WV tariff-step grid to WVStufe.xls in the same folder as the other exports.
    ''' </summary>
    Private Sub btnExceltbpgWVStufe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnExceltbpgWVStufe.Click
        Try
            UltraGridExcelExporter2.Export(ugrWVStufe, clsDB.strEXCELExportPath & "\WVStufe.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' White background only for the duration of the WVStufe preview. The handler below supplies
    ''' its page layout.
    ''' </summary>
    Private Sub btnPrinttbpgWVStufe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnPrinttbpgWVStufe.Click
        Try
            ugrWVStufe.DisplayLayout.Appearance.BackColor = White
            ugrWVStufe.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrWVStufe.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Pushes pending changes of Def1TarifTabWVStufe through its adapter. The table name must match
    ''' the one the adapter filled, or Update finds no table to send.
    ''' </summary>
    Private Sub ugrWVStufe_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrWVStufe.AfterRowUpdate
        daDef1TarifTabWVStufe.Update(dsAdmin, "Def1TarifTabWVStufe")
    End Sub

    ''' <summary>
    ''' Fourth copy of the preview layout. Only the title and job name differ.
    ''' </summary>
    Private Sub ugrWVStufe_InitializePrintPreview(ByVal sender As Object,
                                             ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrWVStufe.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = "WV-Tarif-Stufen am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        e.PrintDocument.DocumentName = "WV-Tarif-Stufen"
    End Sub

    Private Sub dgvDefBiomassKompBA_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles dgvDefBiomassKompBA.UserAddedRow
    End Sub


    Private Sub dgvDefBiomassKompBA_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles dgvDefBiomassKompBA.UserDeletedRow
    End Sub

    ''' <summary>
    ''' RowValidated fires whenever focus leaves a row, edited or not. Update writes nothing when
    ''' the table has no pending changes, so an unedited row costs no database write. Mono's
    ''' DataGridView raises no RowValidated: there RowLeave saves the row left and Validated the
    ''' row left with the grid or the form.
    ''' </summary>
    Private Sub dgvDefBiomassKompBA_RowValidated(sender As Object, e As EventArgs) Handles dgvDefBiomassKompBA.RowValidated, dgvDefBiomassKompBA.RowLeave, dgvDefBiomassKompBA.Validated
        ' Update sends the table's inserts, updates and deletes, then accepts them on success.
        ' Several of the three events can fire for one row, and the later calls find nothing
        ' pending. An exception here is not caught.
        daBiomassKompBA.Update(dsAdmin, "zDef_BioKompBA")
    End Sub

    ''' <summary>
    ''' Same save pattern for the coefficient grid, writing zDef_BioKompKoeff through
    ''' daBiomassKompKoef.
    ''' </summary>
    Private Sub dgvDefBiomassKompKoef_RowValidated(sender As Object, e As EventArgs) Handles dgvDefBiomassKompKoef.RowValidated, dgvDefBiomassKompKoef.RowLeave, dgvDefBiomassKompKoef.Validated
        daBiomassKompKoef.Update(dsAdmin, "zDef_BioKompKoeff")
    End Sub

    ''' <summary>
    ''' Saves zDef_StoffgehaltBA on leaving a row or the grid. Repeated calls with no pending
    ''' changes write nothing.
    ''' </summary>
    Private Sub dgvDefStoffgehaltBA_RowValidated(sender As Object, e As EventArgs) Handles dgvDefStoffgehaltBA.RowValidated, dgvDefStoffgehaltBA.RowLeave, dgvDefStoffgehaltBA.Validated
        daStoffgehaltBA.Update(dsAdmin, "zDef_StoffgehaltBA")
    End Sub

    ''' <summary>
    ''' Saves zDef_StoffgehaltKoeff the same way. The adapter and table name must stay paired with
    ''' the grid's bound table.
    ''' </summary>
    Private Sub dgvDefStoffgehaltKoef_RowValidated(sender As Object, e As EventArgs) Handles dgvDefStoffgehaltKoef.RowValidated, dgvDefStoffgehaltKoef.RowLeave, dgvDefStoffgehaltKoef.Validated
        daStoffgehaltKoef.Update(dsAdmin, "zDef_StoffgehaltKoeff")
    End Sub
End Class
