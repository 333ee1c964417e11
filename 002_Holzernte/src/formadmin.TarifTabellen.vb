Imports Infragistics.Win

Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

#Region " Tab Tarif Zeit "

#End Region

#Region " Tab Tarife Tabellen "
#End Region




#Region " Tarif Stück Stückwert "

    'Stückvolumen Neue Zeile hinzufügen
    Private Sub ugrStk_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrStk.AfterRowInsert
        ' Band.ToString gives the band key. The child band key differs from its table name
        ' Def1TarifStueckWert, so both strings must match the keys the grid gives the bands.
        If e.Row.Band.ToString() = "Def1TarifStueck" Then
            'wird im XML-Schema als Default wert angegeben
            e.Row.Cells("HerkunftID").Value = Lib_IROM.intpbIDFHerkunft
            ' The IDs start at 0 until the user picks values. IDTarifNr below is one more than
            ' what GetLast returns for that column, e.g. 12 gives 13.
            e.Row.Cells("EinheitBezugID").Value = 0
            e.Row.Cells("EinheitStueckID").Value = 0

            'Neue Zeile hinzufügen
            e.Row.Cells("IDTarifNr").Value = Lib_global.GetLast("IDTarifNr", "Def1TarifStueck") + 1
            ' Focus goes to Datum so entry of the new tariff starts with its date.
            e.Row.Cells("Datum").Activate()

        ElseIf e.Row.Band.ToString() = "TarifStueckStueckWert" Then
            'wird im XML-Schema als Default wert angegeben
            e.Row.Cells("HerkunftID").Value = e.Row.ParentRow.Cells("HerkunftID").Value
            ' Value rows take HerkunftID and IDTarifNr from their parent row so they stay attached
            ' to that tariff.
            e.Row.Cells("IDTarifNr").Value = e.Row.ParentRow.Cells("IDTarifNr").Value
            e.Row.Cells("HKSSorteID").Value = 0
            e.Row.Cells("HKSKlasseID").Value = 0

            ' The range starts as 0 to 0 until it is edited.
            e.Row.Cells("BezugVon").Value = 0
            e.Row.Cells("BezugBis").Value = 0
        End If
    End Sub

    Private Sub ugrStk_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrStk.AfterRowsDeleted
        Try
            ' Open is called only when the connection is closed, since Open on an open connection
            ' throws. Opening here keeps one connection across both Update calls instead of the
            ' adapter opening and closing it for each call.
            If DbConnection1.State = ConnectionState.Closed Then DbConnection1.Open()

            'Stückvolumen: Datenmodifikationen absenden
            ' Value rows are sent before their tariffs, children before the parent. Each Update
            ' sends all pending changes of its table, not only the row that raised the event.
            daDef1TarifStueckWert.Update(dsAdmin, "Def1TarifStueckWert")
            daDef1TarifStueck.Update(dsAdmin, "Def1TarifStueck")
        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges drops unsaved inserts and restores deleted and edited rows, so the
            ' grid falls back to the last accepted state. Rows an Update has already written are
            ' accepted, so they stay as saved and only the rest is rolled back.
            dsAdmin.Tables("Def1TarifStueck").RejectChanges()
            dsAdmin.Tables("Def1TarifStueckWert").RejectChanges()
        End Try
    End Sub

    ''' <summary>
    ''' This fires once a row's edits are committed to its DataRow. Both tables are saved, whichever
    ''' band changed.
    ''' </summary>
    Private Sub ugrStk_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrStk.AfterRowUpdate
        Try
            If DbConnection1.State = ConnectionState.Closed Then DbConnection1.Open()

            'Stückvolumen: Datenmodifikationen absenden
            daDef1TarifStueck.Update(dsAdmin, "Def1TarifStueck")
            daDef1TarifStueckWert.Update(dsAdmin, "Def1TarifStueckWert")
        Catch ex As Exception
            MsgBox(ex.Message)
            dsAdmin.Tables("Def1TarifStueck").RejectChanges()
            dsAdmin.Tables("Def1TarifStueckWert").RejectChanges()
        End Try
    End Sub

    Private Sub ugrStk_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrStk.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        ' The header date comes from Lib_global.strDate, not from the clock at print time.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Tarif-Stück und Stückwerte am " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid


        'Define a page footer.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        ' In the footer text "Seite <#>", the <#> token is replaced by the page number.
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        'This overrides the property when printing.
        'A setting of Yes will cause the columns to be broken at the page
        'boundaries if they don't fit on the page.
        'A setting of No will scale the columns so that they fit on the page
        'but don't break between the page, but in general will be too small to read.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The print preview window and Print dialog will default to the documentname so give it a name so the user 
        ' will know what is being printed
        e.PrintDocument.DocumentName = "TarifStueck"
    End Sub

#End Region

#Region " Tarif Zeit Zeitwert "

    'Zeitwert Neue Zeile hinzufügen
    Private Sub ugrZeit_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrZeit.AfterRowInsert
        ' Same rules as the piece-rate grid: the parent band gets defaults and the next IDTarifNr,
        ' and value rows inherit the parent's keys.
        If e.Row.Band.ToString() = "Def1TarifZeit" Then
            'wird im XML-Schema als Default wert angegeben
            e.Row.Cells("HerkunftID").Value = Lib_IROM.intpbIDFHerkunft
            ' Starting at 0 means a new time tariff is offered the intFalse units until
            ' MotormanuellID is changed.
            e.Row.Cells("MotormanuellID").Value = 0
            ' These IDs start at 0 until chosen; IDTarifNr below is one more than GetLast returns,
            ' e.g. 7 gives 8.
            e.Row.Cells("EinheitBezugID").Value = 0
            e.Row.Cells("EinheitZeitID").Value = 0
            'Neue Zeile hinzufügen
            e.Row.Cells("IDTarifNr").Value = Lib_global.GetLast("IDTarifNr", "Def1TarifZeit") + 1
            ' Focus goes to Datum so the new time tariff starts with its date.
            e.Row.Cells("Datum").Activate()
        ElseIf e.Row.Band.ToString() = "TarifZeitZeitWert" Then
            'wird im XML-Schema als Default wert angegeben
            e.Row.Cells("HerkunftID").Value = e.Row.ParentRow.Cells("HerkunftID").Value
            ' The value row keeps the parent's IDTarifNr, which ties it to that time tariff.
            e.Row.Cells("IDTarifNr").Value = e.Row.ParentRow.Cells("IDTarifNr").Value
            e.Row.Cells("HKSSorteID").Value = 0
            e.Row.Cells("HKSKlasseID").Value = 0

            ' The range starts as 0 to 0 until it is edited.
            e.Row.Cells("BezugVon").Value = 0
            e.Row.Cells("BezugBis").Value = 0
        End If
    End Sub

    Private Sub ugrZeit_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrZeit.AfterRowsDeleted
        Try
            ' Open only when closed, so the connection stays open across both Update calls.
            If DbConnection1.State = ConnectionState.Closed Then DbConnection1.Open()

            'Zeitvolumen: Datenmodifikationen absenden
            ' Value rows are sent before their time tariffs; every pending change of both tables
            ' goes out, not only the deleted rows.
            daDef1TarifZeitWert.Update(dsAdmin, "Def1TarifZeitWert")
            daDef1TarifZeit.Update(dsAdmin, "Def1TarifZeit")
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Rows already written by a successful Update are accepted and stay saved; everything
            ' else is rolled back to the last accepted state.
            dsAdmin.Tables("Def1TarifZeit").RejectChanges()
            dsAdmin.Tables("Def1TarifZeitWert").RejectChanges()
        End Try
    End Sub

    ''' <summary>
    ''' This saves both time tables after any committed row edit, whichever band it came from.
    ''' </summary>
    Private Sub ugrZeit_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrZeit.AfterRowUpdate
        Try
            If DbConnection1.State = ConnectionState.Closed Then DbConnection1.Open()

            'Zeitvolumen: Datenmodifikationen absenden
            daDef1TarifZeit.Update(dsAdmin, "Def1TarifZeit")
            daDef1TarifZeitWert.Update(dsAdmin, "Def1TarifZeitWert")
        Catch ex As Exception
            MsgBox(ex.Message)
            dsAdmin.Tables("Def1TarifZeit").RejectChanges()
            dsAdmin.Tables("Def1TarifZeitWert").RejectChanges()
        End Try
    End Sub

    Private Sub ugrZeit_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrZeit.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "Tarif-Zeit und Zeitwerte am " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid


        'Define a page footer.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        'This overrides the property when printing.
        'A setting of Yes will cause the columns to be broken at the page
        'boundaries if they don't fit on the page.
        'A setting of No will scale the columns so that they fit on the page
        'but don't break between the page, but in general will be too small to read.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The print preview window and Print dialog will default to the documentname so give it a name so the user 
        ' will know what is being printed
        e.PrintDocument.DocumentName = "TarifZeit"
    End Sub

    Private Sub uddEinheitZeit_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles uddEinheitZeit.BeforeDropDown
        ' Only 0 selects the intFalse filter, so any other MotormanuellID counts as motor-manual.
        ' The dropdown then lists only the units whose IDMotormanuell equals that flag.
        If CInt(ugrZeit.ActiveRow.Cells("MotormanuellID").Value) = 0 Then
            ' Clearing first matters because Add appends. Without it, a second opening would
            ' combine the old and new Equals conditions on the same column.
            uddEinheitZeit.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Clear()
            uddEinheitZeit.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, clsDB.intFalse)
        Else
            uddEinheitZeit.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Clear()
            uddEinheitZeit.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, clsDB.intTrue)
        End If
    End Sub

#End Region

#Region " Tarife Tabellen "

    Private Sub ugrKSV_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrKSV.AfterRowUpdate
        ' This saves only this table. With the connection closed, the adapter opens and closes it
        ' itself.
        daDef1TarifTabKSV.Update(dsAdmin, "Def1TarifTabKSV")
    End Sub

    Private Sub btnPrinttbpgKSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgKSV.Click
        Try
            ' The white background is meant for the preview only and is undone in Finally.
            ugrKSV.DisplayLayout.Appearance.BackColor = Color.White
            'Print Preview Sichern
            ugrKSV.PrintPreview()
            'Print Preview erzeugen
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' ResetAppearance clears every setting on DisplayLayout.Appearance, not only the white
            ' back color set for printing, so the on-screen grid must not depend on other values
            ' there. It runs in Finally so a failed preview still restores the grid.
            ugrKSV.DisplayLayout.ResetAppearance()
        End Try

    End Sub

    Private Sub ugrKSV_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrKSV.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "KSV-Tarife am  " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid


        'Define a page footer.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        'This overrides the property when printing.
        'A setting of Yes will cause the columns to be broken at the page
        'boundaries if they don't fit on the page.
        'A setting of No will scale the columns so that they fit on the page
        'but don't break between the page, but in general will be too small to read.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The print preview window and Print dialog will default to the documentname so give it a name so the user 
        ' will know what is being printed
        e.PrintDocument.DocumentName = "KSV-Tarife"
    End Sub

    Private Sub btnExceltbpgKSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgKSV.Click
        Try
            ' The file name is fixed per table under clsDB.strEXCELExportPath. Any export error is
            ' only shown as a message.
            UltraGridExcelExporter2.Export(ugrKSV, clsDB.strEXCELExportPath & "\KSVTarife.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ugrKSVZusatz_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrKSVZusatz.AfterRowUpdate
        ' This saves only the KSV extra table, independent of the KSV table.
        daDef1TarifTabKSVZusatz.Update(dsAdmin, "Def1TarifTabKSVZusatz")
    End Sub

    Private Sub btnExceltbpgKSVZusatz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgKSVZusatz.Click
        Try
            ' The KSV extra table exports to its own fixed file name, so it never shares a file
            ' with the KSV export.
            UltraGridExcelExporter2.Export(ugrKSVZusatz, clsDB.strEXCELExportPath & "\KSVTarifeZusatz.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ugrKSVZusatz_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrKSVZusatz.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "KSV-Zusatz-Tarife am  " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid


        'Define a page footer.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        'This overrides the property when printing.
        'A setting of Yes will cause the columns to be broken at the page
        'boundaries if they don't fit on the page.
        'A setting of No will scale the columns so that they fit on the page
        'but don't break between the page, but in general will be too small to read.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The print preview window and Print dialog will default to the documentname so give it a name so the user 
        ' will know what is being printed
        e.PrintDocument.DocumentName = "KSV-Zusatz-Tarife"
    End Sub

    Private Sub btnPrinttbpgKSVZusatz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgKSVZusatz.Click
        Try
            ugrKSVZusatz.DisplayLayout.Appearance.BackColor = Color.White
            'Print Preview Sichern
            ugrKSVZusatz.PrintPreview()
            'Print Preview erzeugen
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrKSVZusatz.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    Private Sub ugrMGV_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMGV.AfterRowUpdate
        ' This saves only the MGV table after a committed row edit.
        daDef1TarifTabMGV.Update(dsAdmin, "Def1TarifTabMGV")
    End Sub


    Private Sub ugrMGV_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrMGV.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "MGV-Tarife am  " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid


        'Define a page footer.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        'This overrides the property when printing.
        'A setting of Yes will cause the columns to be broken at the page
        'boundaries if they don't fit on the page.
        'A setting of No will scale the columns so that they fit on the page
        'but don't break between the page, but in general will be too small to read.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The print preview window and Print dialog will default to the documentname so give it a name so the user 
        ' will know what is being printed
        e.PrintDocument.DocumentName = "MGV-Tarife"
    End Sub

    Private Sub btnPrinttbpgMGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgMGV.Click
        Try
            ugrMGV.DisplayLayout.Appearance.BackColor = Color.White
            'Print Preview Sichern
            ugrMGV.PrintPreview()
            'Print Preview erzeugen
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrMGV.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    Private Sub btnExceltbpgMGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgMGV.Click
        Try
            UltraGridExcelExporter2.Export(ugrMGV, clsDB.strEXCELExportPath & "\MGVTarife.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ugrWIND_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrWIND.AfterRowUpdate
        ' This saves only the WIND table after a committed row edit.
        daDef1TarifTabWIND.Update(dsAdmin, "Def1TarifTabWIND")
    End Sub

    Private Sub ugrWIND_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrWIND.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "WIND-Tarife am  " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid


        'Define a page footer.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        'This overrides the property when printing.
        'A setting of Yes will cause the columns to be broken at the page
        'boundaries if they don't fit on the page.
        'A setting of No will scale the columns so that they fit on the page
        'but don't break between the page, but in general will be too small to read.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The print preview window and Print dialog will default to the documentname so give it a name so the user 
        ' will know what is being printed
        e.PrintDocument.DocumentName = "WIND-Tarife"
    End Sub

    Private Sub btnPrinttbpgWIND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgWIND.Click
        Try
            ugrWIND.DisplayLayout.Appearance.BackColor = Color.White
            'Print Preview Sichern
            ugrWIND.PrintPreview()
            'Print Preview erzeugen
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrWIND.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    Private Sub btnExceltbpgWIND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgWIND.Click
        Try
            UltraGridExcelExporter2.Export(ugrWIND, clsDB.strEXCELExportPath & "\WINDTarife.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ugrWV_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrWV.AfterRowUpdate
        ' This saves only the WV table after a committed row edit.
        daDef1TarifTabWV.Update(dsAdmin, "Def1TarifTabWV")
    End Sub
#End Region

End Class
