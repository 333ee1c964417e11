' Backs the admin form's grids for the Def1LohnStunde, Def1LohnTarif, Def1LohnNebenkosten and
' Def1TarifSeillinie tables, and gives these and further grids their print and Excel buttons. In
' the four editable grids, each inserted row gets its ID from GetLast plus one. Each committed
' edit or delete is written back at once through lib_ultragrid.dbupdate, using the shared dsAdmin
' dataset and that grid's own data adapter. A print button whitens the grid and calls
' PrintPreview, which raises that grid's InitializePrintPreview handler to set up the pages; the
' appearance is then reset. Two BeforeRowsDeleted handlers refuse deletes of rows matching the
' values kept in strpbIDFStaat/strpbIDWStaat or intpbIDFBL/intpbIDWBL.
Imports libHESchaft.clsDB
Imports libHESchaft.Lib_global
Imports libHESchaft.lib_ultragrid
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO

Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

#Region "Printing & Exporting"
    ''' <summary>
    ''' The background is set to white only for the preview. The Finally block runs once
    ''' PrintPreview returns or throws, and ResetAppearance puts the layout appearance back to its
    ''' default, so the white is not kept for the on-screen grid.
    ''' </summary>
    Private Sub btnPrinttbpgMasch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgMasch.Click

        Try
            Me.ugrMasch.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrMasch.PrintPreview()
        Catch ex As Exception
            ' A failure is only shown to the user and not rethrown. The Finally block below still
            ' restores the appearance.
            MsgBox(ex.Message)
        Finally
            Me.ugrMasch.DisplayLayout.ResetAppearance()
        End Try

    End Sub

#End Region

#Region "tbpgLohnStd Events"
    Private Sub ugrLohnStunde_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) _
        Handles ugrLohnStunde.AfterRowInsert

        ' The key is one more than GetLast returns for IDStdLohn in Def1LohnStunde. If it returns 41, the
        ' new row gets 42. It is set before focus moves to StdLohn, so the row has its key before
        ' any value is typed.
        e.Row.Cells("ID").Value = GetLast("IDStdLohn", "Def1LohnStunde") + 1
        ' Activating this cell moves the cursor into the first field to edit. The ID set just
        ' above stays filled and is not edited by hand.
        e.Row.Cells("StdLohn").Activate()

    End Sub

    ''' <summary>
    ''' Runs after the grid has removed the rows, so dbupdate sends the deletions to Def1LohnStunde.
    ''' The first row is made active only when the write returns True. The Count check stops Rows(0)
    ''' from being read when the last row was deleted; in that case nothing is activated.
    ''' </summary>
    Private Sub ugrLohnStunde_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            ugrLohnStunde.AfterRowsDeleted

        If lib_ultragrid.dbupdate(daLohnStunde, dsAdmin, Me.ugrLohnStunde, "Def1LohnStunde") Then
            If ugrLohnStunde.Rows.Count > 0 Then
                ugrLohnStunde.ActiveRow = ugrLohnStunde.Rows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each committed row is saved as soon as the user leaves it. The result of dbupdate is not
    ''' checked, and the sort is refreshed either way. RefreshSort(True) moves an edited row to its
    ''' place by the sorted columns, so a changed value may make the row jump.
    ''' </summary>
    Private Sub ugrLohnStunde_AfterRowUpdate(ByVal sender As Object, _
        ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrLohnStunde.AfterRowUpdate

        lib_ultragrid.dbupdate(daLohnStunde, dsAdmin, Me.ugrLohnStunde, "Def1LohnStunde")
        Me.ugrLohnStunde.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)

    End Sub

    ''' <summary>
    ''' Raised by PrintPreview from btnPrinttbpgLohnStd_Click before the dialog opens.
    ''' FitWidthToPages = 1 scales the grid so that all columns fit one page width, while the number
    ''' of pages down follows the row count.
    ''' </summary>
    Private Sub ugrLohnStunde_InitializePrintPreview(ByVal sender As Object, _
        ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) _
        Handles ugrLohnStunde.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        ' The preview dialog opens at 800 by 500 with zoom 1.0, which is 100 percent.
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0


        ' The header joins the title with strDate; the two spaces before it are part of the
        ' printed text. The header is 40 high, set in 14 point, centred and framed.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "LohnStunden am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'page footer
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        ' In the footer text set above, Infragistics replaces the <#> token with the current page
        ' number. The footer is 40 high, right aligned and framed like the header.
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'clipping style
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        'Document title
        e.PrintDocument.DocumentName = "LohnStunden"
    End Sub

    ''' <summary>
    ''' Writes LohnStunde.xls into the folder in clsDB.strEXCELExportPath, joined with a literal
    ''' backslash. Any exception from Export, for example an unreachable folder, only produces a
    ''' message box.
    ''' </summary>
    Private Sub btnExceltbpgLohnStd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgLohnStd.Click
        Try
            UltraGridExcelExporter2.Export(ugrLohnStunde, clsDB.strEXCELExportPath & "\LohnStunde.xls")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same white-then-reset pattern as the other print buttons. This call raises
    ''' ugrLohnStunde_InitializePrintPreview above.
    ''' </summary>
    Private Sub btnPrinttbpgLohnStd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgLohnStd.Click

        Try
            Me.ugrLohnStunde.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrLohnStunde.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrLohnStunde.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "tbpgLohnTarif Events"
    ''' <summary>
    ''' Follows the LohnStunde insert pattern: the key is GetLast on IDEHLohn in Def1LohnTarif plus
    ''' one. If GetLast gives 9, the row gets ID 10, and the cursor moves to EHLohnID.
    ''' </summary>
    Private Sub ugrLohnTarif_AfterRowInsert(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrLohnTarif.AfterRowInsert
        '' GetLast Procedure in Lib_global Module
        e.Row.Cells("ID").Value = GetLast("IDEHLohn", "Def1LohnTarif") + 1
        e.Row.Cells("EHLohnID").Activate()
    End Sub
    ''' <summary>
    ''' Sends the deletions through daLohnTarif. Only after a successful write, and only if rows
    ''' remain, does the first row become active.
    ''' </summary>
    Private Sub ugrLohnTarif_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       ugrLohnTarif.AfterRowsDeleted
        If lib_ultragrid.dbupdate(daLohnTarif, dsAdmin, Me.ugrLohnTarif, "Def1LohnTarif") Then
            If ugrLohnTarif.Rows.Count > 0 Then
                ugrLohnTarif.ActiveRow = ugrLohnTarif.Rows(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves each edited row to Def1LohnTarif with its result ignored, then re-sorts so the row
    ''' lands in its sorted place.
    ''' </summary>
    Private Sub ugrLohnTarif_AfterRowUpdate(ByVal sender As Object, _
       ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrLohnTarif.AfterRowUpdate
        lib_ultragrid.dbupdate(daLohnTarif, dsAdmin, Me.ugrLohnTarif, "Def1LohnTarif")
        Me.ugrLohnTarif.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub


    ''' <summary>
    ''' Uses the same page setup as the LohnStunde preview, with its own header text and document
    ''' name.
    ''' </summary>
    Private Sub ugrLohnTarif_InitializePrintPreview(ByVal sender As Object, _
        ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) _
        Handles ugrLohnTarif.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0


        e.DefaultLogicalPageLayoutInfo.PageHeader = "LohnTarife am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'page footer
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'clipping style
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        'Document title
        e.PrintDocument.DocumentName = "LohnTarife"
    End Sub

    ''' <summary>
    ''' Exports to LohnTarif.xls in the export folder; errors only produce a message box.
    ''' </summary>
    Private Sub btnExceltbpgLHTarif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgLHTarif.Click
        Try
            UltraGridExcelExporter2.Export(ugrLohnTarif, clsDB.strEXCELExportPath & "\LohnTarif.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Whitens ugrLohnTarif for the preview and resets its appearance in Finally, even if
    ''' PrintPreview throws.
    ''' </summary>
    Private Sub btnPrinttbpgLHTarif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgLHTarif.Click

        Try
            Me.ugrLohnTarif.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrLohnTarif.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrLohnTarif.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "tbpgLHNebenkosten Events"
    ''' <summary>
    ''' The key comes from GetLast on IDLnk in Def1LohnNebenkosten plus one, and editing starts in
    ''' Lnk_pz.
    ''' </summary>
    Private Sub ugrLohnNK_AfterRowInsert(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrLohnNK.AfterRowInsert
        '' GetLast Procedure in Lib_global Module
        e.Row.Cells("ID").Value = GetLast("IDLnk", "Def1LohnNebenkosten") + 1
        e.Row.Cells("Lnk_pz").Activate()
    End Sub

    ''' <summary>
    ''' Writes the deletions through daLohnNebenkosten. The first remaining row becomes active only
    ''' if the write reports success.
    ''' </summary>
    Private Sub ugrLohnNK_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrLohnNK.AfterRowsDeleted

        If lib_ultragrid.dbupdate(daLohnNebenkosten, dsAdmin, Me.ugrLohnNK, "Def1LohnNebenkosten") Then
            If ugrLohnNK.Rows.Count > 0 Then
                ugrLohnNK.ActiveRow = ugrLohnNK.Rows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves each edited row right away; the result is not checked before the sort refresh.
    ''' </summary>
    Private Sub ugrLohnNK_AfterRowUpdate(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrLohnNK.AfterRowUpdate

        lib_ultragrid.dbupdate(daLohnNebenkosten, dsAdmin, Me.ugrLohnNK, "Def1LohnNebenkosten")
        Me.ugrLohnNK.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)

    End Sub

    ''' <summary>
    ''' Uses the same fit-to-width layout, 800 by 500 dialog and header and footer styling as the
    ''' other previews; only the titles differ.
    ''' </summary>
    Private Sub ugrLohnNK_InitializePrintPreview(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) _
            Handles ugrLohnNK.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0


        e.DefaultLogicalPageLayoutInfo.PageHeader = "LohnNebenkosten am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'page footer
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'clipping style
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        'Document title
        e.PrintDocument.DocumentName = "LohnNebenkosten"
    End Sub

    ''' <summary>
    ''' Exports to LohnNebenkosten.xls in the export folder.
    ''' </summary>
    Private Sub btnExceltbpgLHNK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgLHNK.Click
        Try
            UltraGridExcelExporter2.Export(ugrLohnNK, clsDB.strEXCELExportPath & "\LohnNebenkosten.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the shared print pattern: white background for the preview, and the appearance reset in
    ''' Finally.
    ''' </summary>
    Private Sub btnPrinttbpgLHNK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgLHNK.Click

        Try
            Me.ugrLohnNK.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrLohnNK.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrLohnNK.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "tbpgTarifSeillinie Events"
    ''' <summary>
    ''' The key comes from GetLast on IDTarifSL in Def1TarifSeillinie plus one. The cursor goes to
    ''' Bezeichnung instead of a numeric field.
    ''' </summary>
    Private Sub ugrTarifSeillinie_AfterRowInsert(ByVal sender As Object, _
           ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrTarifSeillinie.AfterRowInsert
        '' GetLast Procedure in Lib_global Module
        e.Row.Cells("ID").Value = GetLast("IDTarifSL", "Def1TarifSeillinie") + 1
        e.Row.Cells("Bezeichnung").Activate()
    End Sub

    ''' <summary>
    ''' Writes the deletions through daTarifSeillinie and re-activates the first row only after a
    ''' successful write.
    ''' </summary>
    Private Sub ugrTarifSeillinie_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
          ugrTarifSeillinie.AfterRowsDeleted
        If lib_ultragrid.dbupdate(daTarifSeillinie, dsAdmin, Me.ugrTarifSeillinie, "Def1TarifSeillinie") Then
            If ugrTarifSeillinie.Rows.Count > 0 Then
                ugrTarifSeillinie.ActiveRow = ugrTarifSeillinie.Rows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves each committed row to Def1TarifSeillinie, then re-sorts the first band.
    ''' </summary>
    Private Sub ugrTarifSeillinie_AfterRowUpdate(ByVal sender As Object, _
           ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrTarifSeillinie.AfterRowUpdate
        lib_ultragrid.dbupdate(daTarifSeillinie, dsAdmin, Me.ugrTarifSeillinie, "Def1TarifSeillinie")
        Me.ugrTarifSeillinie.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub

    ''' <summary>
    ''' Same page setup as the other previews; the header and document name read Seillinien-Tarife.
    ''' </summary>
    Private Sub ugrTarifSeillinie_InitializePrintPreview(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) _
    Handles ugrTarifSeillinie.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0


        e.DefaultLogicalPageLayoutInfo.PageHeader = "Seillinien-Tarife am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'page footer
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        'clipping style
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        'Document title
        e.PrintDocument.DocumentName = "Seillinien-Tarife"
    End Sub

    ''' <summary>
    ''' The export file name is TraifSeillinie.xls, exactly as spelled in the string. Anything that
    ''' reads this file must use that name.
    ''' </summary>
    Private Sub btnExceltbpgTSL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgTSL.Click
        Try
            UltraGridExcelExporter2.Export(ugrTarifSeillinie, clsDB.strEXCELExportPath & "\TraifSeillinie.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Whitens ugrTarifSeillinie for the preview and resets its appearance afterwards.
    ''' </summary>
    Private Sub btnPrinttbpgTSL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgTSL.Click

        Try
            Me.ugrTarifSeillinie.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrTarifSeillinie.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrTarifSeillinie.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "tbpgGeute"
    ''' <summary>
    ''' For ugrGuete this file has only export and print handlers, with no insert, update or delete
    ''' handling. The output is Guete.xls in the export folder.
    ''' </summary>
    Private Sub btnExceltbpbGuete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpbGuete.Click
        Try
            UltraGridExcelExporter2.Export(ugrGuete, clsDB.strEXCELExportPath & "\Guete.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' No InitializePrintPreview handler for ugrGuete appears here, so its preview is not given the
    ''' header, footer and fit-to-width setup used above.
    ''' </summary>
    Private Sub btnPrinttbpgGeute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgGeute.Click

        Try
            Me.ugrGuete.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrGuete.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrGuete.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Each selected row is checked, and its first cell is compared as a string with
    ''' strpbIDFStaat and then strpbIDWStaat. Setting e.Cancel stops the whole delete, including any
    ''' other selected rows. If that cell is null, CStr throws, the catch only shows the message,
    ''' and the delete is not cancelled.
    ''' </summary>
    Private Sub ugrStaat_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrStaat.BeforeRowsDeleted
        ' Exit For after the first match means that only one warning appears, even if several
        ' selected rows are protected.
        Try
            For Each row As UltraGridRow In e.Rows
                If CStr(row.Cells(0).Value) = strpbIDFStaat Then
                    strmessage = "Sie versuchen den aktuellen Initialisierungs-Staat zu löschen. " & vbCrLf & "                   Das ist nicht möglich!      "
                    MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                    e.Cancel = True
                    Exit For
                ElseIf CStr(row.Cells(0).Value) = strpbIDWStaat Then
                    strmessage = "Sie versuchen den aktuellen Initialisierungs-Waldort-Staat zu löschen. " & vbCrLf & "                     Das ist nicht möglich!      "
                    MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                    e.Cancel = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the Staat check but converts the first cell with CInt and compares it to
    ''' intpbIDFBL, then intpbIDWBL. Example: rows 3 and 7 are selected and intpbIDWBL is 7. Row 3
    ''' passes, row 7 hits the second branch, and e.Cancel keeps both rows. An empty or non-numeric
    ''' cell makes CInt throw; the catch then shows the message, and the delete goes ahead.
    ''' </summary>
    Private Sub ugrBL_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrBL.BeforeRowsDeleted

        Try
            For Each row As UltraGridRow In e.Rows
                If CInt(row.Cells(0).Value) = intpbIDFBL Then
                    strmessage = "Sie versuchen das aktuelle Initialisierungs-Bundesland zu löschen. " & vbCrLf & "                   Das ist nicht möglich!      "
                    MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                    e.Cancel = True
                    Exit For
                ElseIf CInt(row.Cells(0).Value) = intpbIDWBL Then
                    strmessage = "Sie versuchen das aktuelle Initialisierungs-Waldort-Bundesland zu löschen. " & vbCrLf & "                     Das ist nicht möglich!      "
                    MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                    e.Cancel = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#Region "tbpgStk Events"

    ''' <summary>
    ''' Exports ugrStk to TarifStueck.xls in the export folder; errors only produce a message box.
    ''' </summary>
    Private Sub btnExceltbpgStk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgStk.Click
        Try
            UltraGridExcelExporter2.Export(ugrStk, clsDB.strEXCELExportPath & "\TarifStueck.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same white-background preview as the other grids, with the appearance reset in
    ''' Finally.
    ''' </summary>
    Private Sub btnPrinttbpgStk_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgStk.Click

        Try
            Me.ugrStk.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrStk.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrStk.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "tbpgZeit Events"
    ''' <summary>
    ''' Exports ugrZeit to TarifZeit.xls in the export folder.
    ''' </summary>
    Private Sub btnExceltbpgZeit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgZeit.Click
        Try
            UltraGridExcelExporter2.Export(ugrZeit, clsDB.strEXCELExportPath & "\TarifZeit.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Whitens ugrZeit for the preview and resets its appearance afterwards, even when PrintPreview
    ''' throws.
    ''' </summary>
    Private Sub btnPrinttbpgZeit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgZeit.Click

        Try
            Me.ugrZeit.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrZeit.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrZeit.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region

End Class
