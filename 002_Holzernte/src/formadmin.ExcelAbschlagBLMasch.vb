' Handles export, print and editing events for several master-data grids on the admin form. Export
' buttons write a grid to a fixed .xls file name under clsDB.strEXCELExportPath. Print buttons
' turn the grid white, open the print preview and reset its look afterwards, and each
' InitializePrintPreview handler sets the page header, footer and layout. For the Abschlag,
' Bundesland and Maschinen grids, AfterRowInsert fills the new key with GetLast plus one; these
' and the Länderspezifikationen grid save through dbupdate with the shared dsAdmin dataset after
' rows are updated or deleted. Dropdown RowSelected handlers copy a value from the chosen dropdown
' row into the active grid row.
Imports libHESchaft
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class formadmin
    Inherits System.Windows.Forms.Form
#Region "Druckfunktionen"
    ''' <summary>
    ''' Print preview for the Koll grid: the background is forced to white only for printing, and
    ''' the Finally block resets the appearance whether the preview succeeds or throws, so the
    ''' on-screen colour comes back in both cases.
    ''' </summary>
    Private Sub btnPrinttbpgKoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgKoll.Click
        Try
            Me.ugrKoll.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrKoll.PrintPreview()
        Catch ex As Exception
            ' Any exception from the preview is shown to the user and not rethrown, so the click
            ' handler never fails outward.
            MsgBox(ex.Message)
        Finally
            Me.ugrKoll.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "Excel-Export"
    ''' <summary>
    ''' Exports the Staat grid to a fixed file name below the configured export folder; the path is
    ''' built by plain string concatenation of the folder, a backslash and the file name. Any
    ''' exception from the export is only shown in a message box, and the remaining export buttons
    ''' below follow the same pattern with their own grid and file name.
    ''' </summary>
    Private Sub btnExceltbpgStaat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgStaat.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrStaat, clsDB.strEXCELExportPath + "\Staat.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgUmrechn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgUmrechn.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrUmrechn, clsDB.strEXCELExportPath + "\Umrechnungsfaktor.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgHKS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgHKS.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrHKS, clsDB.strEXCELExportPath + "\HKSKlassen.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgMess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgMess.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrMess, clsDB.strEXCELExportPath + "\Messzahlen.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgGuete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgGuete.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrGuete, clsDB.strEXCELExportPath + "\Gueteklassen.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgTeilarbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgTeilarbeit.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrTeilarbeit, clsDB.strEXCELExportPath + "\Teilarbeiten.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgBenutz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgBenutz.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrBenutz, clsDB.strEXCELExportPath + "\Benutzer.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgBaumzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgBaumzu.Click
        Try
            ' The file name here is spelled "Bamartenzuordnung" and is used exactly as written.
            UltraGridExcelExporter2.Export(Me.ugrBaumzu, clsDB.strEXCELExportPath + "\Bamartenzuordnung.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgAbschlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgAbschlag.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrAbschlag, clsDB.strEXCELExportPath + "\GueteAbschlag.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgMWST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgMWST.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrMWSTSatz, clsDB.strEXCELExportPath + "\Mehrwertsteuersatz.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgZahlbed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgZahlbed.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrZahlbed, clsDB.strEXCELExportPath + "\Zahlungsbedingungen.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnExceltbpgKoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgKoll.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrKoll, clsDB.strEXCELExportPath + "\BaKollektiv.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Runs when the Benutzer grid builds its layout, so the editor is attached again whenever the
    ''' layout is rebuilt; it assumes band 0 has a column keyed "Passwort", or the column lookup
    ''' fails.
    ''' </summary>
    Private Sub ugrBenutz_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugrBenutz.InitializeLayout
        ' Editing of the password column goes through the utxtpass editor component instead of the
        ' grid's default text editor.
        Me.ugrBenutz.DisplayLayout.Bands(0).Columns("Passwort").EditorComponent = Me.utxtpass
    End Sub

    ''' <summary>
    ''' Validates the two water-content columns of the Baumzu grid before the edited value is
    ''' committed; setting e.Cancel keeps the old value in the cell.
    ''' </summary>
    Private Sub ugrBaumzu_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrBaumzu.BeforeCellUpdate
        Dim dblWert As Double
        If e.Cell.Column.Key = "WassergehaltLutro_PZ" Then
            ' The check reads the edit text, so anything that does not parse as a Double is
            ' rejected along with values above 100; for example "101" and "abc" are both refused,
            ' and so is an empty cell, because TryParse fails on it. "100" and negative values
            ' such as "-5" pass. TryParse uses the current culture, so under a German culture
            ' "55,5" parses as 55.5.
            If Not Double.TryParse(e.Cell.Text, dblWert) OrElse dblWert > 100.0 Then
                ' strmessage is a form-level field that other handlers also write to; here it only
                ' carries the text into the message box.
                strmessage = "Der Wassergehalt Lutro darf 100 % nicht übersteigen!"
                MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                e.Cancel = True
            End If
        End If
        ' Same rule as above, applied independently to the fresh-weight column; each column key is
        ' tested separately, so only one of the two blocks can apply to a given cell.
        If e.Cell.Column.Key = "WassergehaltFrisch_PZ" Then
            If Not Double.TryParse(e.Cell.Text, dblWert) OrElse dblWert > 100.0 Then
                strmessage = "Der Wassergehalt Frisch darf 100 % nicht übersteigen!"
                MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                e.Cancel = True
            End If
        End If
    End Sub

#Region "Ultragrid Gütleistungsabschlag"
    ''' <summary>
    ''' After rows are deleted in the grid, the change is written to Def1Abschlag through dbupdate.
    ''' Only if that returns True is the first remaining row made active; the Count check prevents
    ''' indexing Rows(0) when every row has been deleted.
    ''' </summary>
    Private Sub ugrAbschlag_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrAbschlag.AfterRowsDeleted
        If dbupdate(daAbschlag, dsAdmin, ugrAbschlag, "Def1Abschlag") Then
            If ugrAbschlag.Rows.Count > 0 Then
                ugrAbschlag.ActiveRow = ugrAbschlag.Rows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited row right after the grid commits it; the return value of dbupdate is
    ''' ignored here.
    ''' </summary>
    Private Sub ugrAbschlag_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrAbschlag.AfterRowUpdate
        dbupdate(daAbschlag, dsAdmin, ugrAbschlag, "Def1Abschlag")
        ' RefreshSort(True) re-applies the band's sorting and grouping, so an edited row moves to
        ' its sorted position after the save.
        Me.ugrAbschlag.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub

    Private Sub ugrAbschlag_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrAbschlag.AfterRowInsert
        ' The new row's ID is the largest value of IDZuAb in Def1ZuAbschlagEH plus one, as
        ' returned by GetLast; for example, if GetLast returns 7, the row gets ID 8. The key is
        ' set on insert, before any save.
        e.Row.Cells("ID").Value = GetLast("IDZuAb", "Def1ZuAbschlagEH") + 1
        ' Moving focus to the description cell lets the user start typing there instead of in the
        ' generated ID.
        e.Row.Cells("Abschlagsbezeichnung").Activate()
    End Sub

    ''' <summary>
    ''' Sets up the print preview for the Abschlag grid: the grid is scaled to one page wide, and
    ''' the preview dialog opens at 800 by 500 at 100 percent zoom.
    ''' </summary>
    Private Sub ugrAbschlag_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrAbschlag.InitializePrintPreview
        'layout and borders
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0

        ' Set the page header and page footer text.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Abschlagsverwaltung am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14.0!
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' The <#> token in the footer is replaced with the current page number by the grid's
        ' printing, giving "Seite 1", "Seite 2" and so on.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' Set the ClippingOverride to Yes to cause the Grid to only print as much
        ' data as will fit per page. 
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes

        ' Set the name of the document being printed.
        e.PrintDocument.DocumentName = "Abschlagsverwaltung"

    End Sub
#End Region

#Region "Ultragrid Bundesländer"
    ''' <summary>
    ''' Eingabe eines land_eldat-Eintrags aus der grid_eldat-uDropdownliste aktualisiert die grid_eldat-Anzeige.
    ''' </summary>
    Private Sub uddELDATStaat_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles uddELDATStaat.RowSelected
        ' Copies the STAAT value of the chosen dropdown row into the Staat cell of the Staat
        ' grid's active row; the check only covers the dropdown's active row.
        If Not Me.uddELDATStaat.ActiveRow Is Nothing Then
            Me.ugrStaat.ActiveRow.Cells("Staat").Value = uddELDATStaat.ActiveRow.Cells("STAAT").Value
        End If
    End Sub

    ''' <summary>
    ''' Export of the Bundesland grid, following the same pattern as the other export buttons.
    ''' </summary>
    Private Sub btnExceltbpgBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgBL.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrBL, clsDB.strEXCELExportPath + "\Bundesland.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ugrBL_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrBL.AfterRowInsert
        ' New Bundesland key is the current highest IDBL in Def1Bundesland plus one, then focus
        ' moves to the name cell.
        e.Row.Cells("IDBL").Value = GetLast("IDBL", "Def1Bundesland") + 1
        e.Row.Cells("Bundesland").Activate()
    End Sub

    ''' <summary>
    ''' Saves deletions to Def1Bundesland and, when the save reports success and rows remain,
    ''' activates the first row.
    ''' </summary>
    Private Sub ugrBL_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrBL.AfterRowsDeleted
        If dbupdate(daBL, dsAdmin, ugrBL, "Def1Bundesland") Then
            If ugrBL.Rows.Count > 0 Then
                ugrBL.ActiveRow = ugrBL.Rows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited row without checking the result, then re-sorts so the row lands at its
    ''' sorted position.
    ''' </summary>
    Private Sub ugrBL_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrBL.AfterRowUpdate
        dbupdate(daBL, dsAdmin, ugrBL, "Def1Bundesland")
        Me.ugrBL.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub

    ''' <summary>
    ''' Same page setup as the Abschlag preview; only the header text and document name differ.
    ''' </summary>
    Private Sub ugrBL_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrBL.InitializePrintPreview
        'layout and borders
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0

        ' Set the page header and page footer text.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Bundesländer am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14.0!
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' Set the ClippingOverride to Yes to cause the Grid to only print as much
        ' data as will fit per page. 
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes

        ' Set the name of the document being printed.
        e.PrintDocument.DocumentName = "Bundesland"
    End Sub

    ''' <summary>
    ''' Picking an entry in the BL dropdown stores its BLKEY in the ELBLKEY cell of the Bundesland
    ''' grid's active row, so the two columns carry the same key under different names.
    ''' </summary>
    Private Sub uddELDATBL_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles uddELDATBL.RowSelected
        If Not Me.uddELDATBL.ActiveRow Is Nothing Then
            Me.ugrBL.ActiveRow.Cells("ELBLKEY").Value = uddELDATBL.ActiveRow.Cells("BLKEY").Value
        End If
    End Sub

    ''' <summary>
    ''' Same print pattern as for Koll: white background only while previewing, reset in Finally
    ''' even on error.
    ''' </summary>
    Private Sub btnPrinttbpgBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgBL.Click
        Try
            Me.ugrBL.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrBL.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrBL.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "Ultragrid Länderspezifikationen"
    ''' <summary>
    ''' Stores the chosen state's IDStaat as the key in the Länderspezifikationen grid's active row,
    ''' so the grid holds the ID and not the displayed name.
    ''' </summary>
    Private Sub uddStaat_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles uddStaat.RowSelected
        If Me.uddStaat.ActiveRow IsNot Nothing Then
            Me.ugrLaenderSpez.ActiveRow.Cells("IDStaat").Value = uddStaat.ActiveRow.Cells("IDStaat").Value
        End If
    End Sub

    ''' <summary>
    ''' Same as above for the Bundesland key: the IDBL of the chosen dropdown row goes into the IDBL
    ''' cell of the active row.
    ''' </summary>
    Private Sub uddBL_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles uddBL.RowSelected
        If Me.uddBL.ActiveRow IsNot Nothing Then
            Me.ugrLaenderSpez.ActiveRow.Cells("IDBL").Value = uddBL.ActiveRow.Cells("IDBL").Value
        End If
    End Sub

    ''' <summary>
    ''' Deletions are saved to Def1LaenderSpez; the first row is activated only after a successful
    ''' save and only if any rows remain.
    ''' </summary>
    Private Sub ugrLaenderSpez_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrLaenderSpez.AfterRowsDeleted
        If dbupdate(daLandSpez, dsAdmin, ugrLaenderSpez, "Def1LaenderSpez") Then
            If Me.ugrLaenderSpez.Rows.Count > 0 Then
                Me.ugrLaenderSpez.ActiveRow = Me.ugrLaenderSpez.Rows(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit to Def1LaenderSpez regardless of outcome and re-applies the band's sort.
    ''' </summary>
    Private Sub ugrLaenderSpez_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrLaenderSpez.AfterRowUpdate
        dbupdate(daLandSpez, dsAdmin, ugrLaenderSpez, "Def1LaenderSpez")
        Me.ugrLaenderSpez.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub

    ''' <summary>
    ''' Identical page layout to the other previews, with its own header text and document name.
    ''' </summary>
    Private Sub ugrLaenderSpez_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrLaenderSpez.InitializePrintPreview
        'layout and borders
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0

        ' Set the page header and page footer text.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Länderspezifikationen am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14.0!
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' Set the ClippingOverride to Yes to cause the Grid to only print as much
        ' data as will fit per page. 
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes

        ' Set the name of the document being printed.
        e.PrintDocument.DocumentName = "Länderspezifikation"
    End Sub

    ''' <summary>
    ''' Export of the Länderspezifikationen grid to LaenderSpez.xls.
    ''' </summary>
    Private Sub btnExceltbpgLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgLS.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrLaenderSpez, clsDB.strEXCELExportPath + "\LaenderSpez.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Print pattern as above, applied to the Länderspezifikationen grid.
    ''' </summary>
    Private Sub btnPrinttbpgLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgLS.Click
        Try
            Me.ugrLaenderSpez.DisplayLayout.Appearance.BackColor = Color.White
            Me.ugrLaenderSpez.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.ugrLaenderSpez.DisplayLayout.ResetAppearance()
        End Try
    End Sub
#End Region
#Region "Ultragrid Maschinen"
    ''' <summary>
    ''' Fills two keys on each new machine row: HerkunftID comes from Lib_IROM.intpbIDFHerkunft, and
    ''' IDMasch is the highest existing IDMasch in Def1Maschine plus one, for example 12 when
    ''' GetLast returns 11.
    ''' </summary>
    Private Sub ugrMasch_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMasch.AfterRowInsert
        e.Row.Cells("HerkunftID").Value = Lib_IROM.intpbIDFHerkunft
        e.Row.Cells("IDMasch").Value = GetLast("IDMasch", "Def1Maschine") + 1
        ' Focus goes to the date cell, the first field the user is expected to enter.
        e.Row.Cells("Datum").Activate()
    End Sub

    ''' <summary>
    ''' Deletions are saved to Def1Maschine, then the first row is activated if the save succeeded
    ''' and rows remain.
    ''' </summary>
    Private Sub ugrMasch_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrMasch.AfterRowsDeleted
        If dbupdate(daMasch, dsAdmin, ugrMasch, "Def1Maschine") Then
            If Me.ugrMasch.Rows.Count > 0 Then
                Me.ugrMasch.ActiveRow = Me.ugrMasch.Rows(0)
            End If
        End If
    End Sub

    Private Sub ugrMasch_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMasch.AfterRowUpdate

        ' The save result is not checked here, so the re-sort below runs even if dbupdate fails.
        dbupdate(daMasch, dsAdmin, ugrMasch, "Def1Maschine")
        Me.ugrMasch.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)

    End Sub

    ''' <summary>
    ''' Maschinen preview, configured the same way as the other grids, with its own header and
    ''' document name.
    ''' </summary>
    Private Sub ugrMasch_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrMasch.InitializePrintPreview
        'layout and borders
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0

        ' Set the page header and page footer text.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Maschinen am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14.0!
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' Set the ClippingOverride to Yes to cause the Grid to only print as much
        ' data as will fit per page. 
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes

        ' Set the name of the document being printed.
        e.PrintDocument.DocumentName = "Maschinen"


    End Sub


    ''' <summary>
    ''' Export of the Maschinen grid to Maschinen.xls; errors are only reported in a message box.
    ''' </summary>
    Private Sub btnExceltbpgMasch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgMasch.Click
        Try
            UltraGridExcelExporter2.Export(Me.ugrMasch, clsDB.strEXCELExportPath + "\Maschinen.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region
End Class
