' Event handlers for the administration form's lookup-table grids. The grids follow a shared
' cycle: an AfterRowInsert handler seeds the new row's key from GetLast plus a step, and most of
' them then put the cursor in a text cell. An AfterRowUpdate handler passes the grid's data
' adapter, the shared dsAdmin DataSet, the grid and a table name to dbupdate and then re-sorts. An
' AfterRowsDeleted handler does the same save and then moves to the first row. For the Baumzu
' grid, the form-level flag blnBaumzuNew is set on insert, and the next update then also writes a
' row to IniM0Formigkeit; six grids share one print-preview page layout.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    ' Data Adapters
    ' DataSet
    ' Baumart ist neu geaendert wurden
#End Region

    ''' <summary>
    ''' Leaves the administration form and turns the Administration menu item on form1HE back on
    ''' before the form closes, so the menu can open the form again.
    ''' </summary>
    Private Sub btnZurtbctrladmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurtbctrladmin.Click
        form1HE.AdministrationToolStripMenuItem.Enabled = True
        Me.Close()
    End Sub

    Private Sub ugrStaat_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrStaat.AfterRowInsert
        ' The new Staat row gets its StaatNr from GetLast on Def1Staat plus 1; for example, if
        ' GetLast returns 57, the new row shows 58. No cell is activated here, unlike most of the
        ' other insert handlers.
        e.Row.Cells("StaatNr").Value() = GetLast("StaatNr", "Def1Staat") + 1
    End Sub
    ''' <summary>
    ''' Deleted rows are saved at once through dbupdate; the same pattern is repeated for each grid
    ''' below, each with its own adapter and table name.
    ''' </summary>
    Private Sub ugrStaat_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrStaat.AfterRowsDeleted
        ' The active row is only moved when dbupdate returns True; if it returns False, the grid
        ' keeps its current state.
        If dbupdate(daStaat, dsAdmin, ugrStaat, "Def1Staat") Then
            ' The row-count check matters because Rows(0) on an empty grid would fail once the
            ' last row has been deleted.
            If ugrStaat.Rows.Count > 0 Then ugrStaat.ActiveRow = ugrStaat.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same as the Staat delete handler, for the Umrechn grid and table Def1Umrechn.
    ''' </summary>
    Private Sub ugrUmrechn_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrUmrechn.AfterRowsDeleted
        If dbupdate(daUmrechn, dsAdmin, ugrUmrechn, "Def1Umrechn") Then
            If ugrUmrechn.Rows.Count > 0 Then ugrUmrechn.ActiveRow = ugrUmrechn.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the HKS grid, saved against Def1HKS.
    ''' </summary>
    Private Sub ugrHKS_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrHKS.AfterRowsDeleted
        If dbupdate(daHKS, dsAdmin, ugrHKS, "Def1HKS") Then
            If ugrHKS.Rows.Count > 0 Then ugrHKS.ActiveRow = ugrHKS.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Mess grid, saved against Def1Mess.
    ''' </summary>
    Private Sub ugrMess_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrMess.AfterRowsDeleted
        If dbupdate(daMess, dsAdmin, ugrMess, "Def1Mess") Then
            If ugrMess.Rows.Count > 0 Then ugrMess.ActiveRow = ugrMess.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Guete grid, saved against Def1Guete.
    ''' </summary>
    Private Sub ugrGuete_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrGuete.AfterRowsDeleted
        If dbupdate(daGuete, dsAdmin, ugrGuete, "Def1Guete") Then
            If ugrGuete.Rows.Count > 0 Then ugrGuete.ActiveRow = ugrGuete.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Teilarbeit grid.
    ''' </summary>
    Private Sub ugrTeilarbeit_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrTeilarbeit.AfterRowsDeleted
        If dbupdate(daTeilarbeit, dsAdmin, ugrTeilarbeit, "Def1Teilarbeit") Then
            If ugrTeilarbeit.Rows.Count > 0 Then ugrTeilarbeit.ActiveRow = ugrTeilarbeit.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Benutz grid, saved against Def1Benutz.
    ''' </summary>
    Private Sub ugrBenutz_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrBenutz.AfterRowsDeleted
        If dbupdate(daBenutz, dsAdmin, ugrBenutz, "Def1Benutz") Then
            If ugrBenutz.Rows.Count > 0 Then ugrBenutz.ActiveRow = ugrBenutz.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Baumzu grid, whose adapter is daBazu and whose table is
    ''' Def1Bazu.
    ''' </summary>
    Private Sub ugrBaumzu_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrBaumzu.AfterRowsDeleted
        If dbupdate(daBazu, dsAdmin, ugrBaumzu, "Def1Bazu") Then
            If ugrBaumzu.Rows.Count > 0 Then ugrBaumzu.ActiveRow = ugrBaumzu.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the MWSTSatz grid.
    ''' </summary>
    Private Sub ugrMWSTSatz_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrMWSTSatz.AfterRowsDeleted
        If dbupdate(daMWSTSatz, dsAdmin, ugrMWSTSatz, "Def1MWSTsatz") Then
            If ugrMWSTSatz.Rows.Count > 0 Then ugrMWSTSatz.ActiveRow = ugrMWSTSatz.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Zahlbed grid.
    ''' </summary>
    Private Sub ugrZahlbed_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrZahlbed.AfterRowsDeleted
        If dbupdate(daZahlbed, dsAdmin, ugrZahlbed, "Def1Zahlbed") Then
            If ugrZahlbed.Rows.Count > 0 Then ugrZahlbed.ActiveRow = ugrZahlbed.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same delete pattern for the Koll grid, using daBaKoll and Def1BaKoll.
    ''' </summary>
    Private Sub ugrKoll_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrKoll.AfterRowsDeleted
        If dbupdate(daBaKoll, dsAdmin, ugrKoll, "Def1BaKoll") Then
            If ugrKoll.Rows.Count > 0 Then ugrKoll.ActiveRow = ugrKoll.Rows(0)
        End If
    End Sub

    ''' <summary>
    ''' Fires when a committed row edit leaves the row; each grid's update handler saves through
    ''' dbupdate first and only then re-sorts.
    ''' </summary>
    Private Sub ugrStaat_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrStaat.AfterRowUpdate
        dbupdate(daStaat, dsAdmin, ugrStaat, "Def1Staat")
        ' Re-applies the sort of band 0, so an edited row whose sort value changed moves to its
        ' sorted position rather than staying where it was typed.
        ugrStaat.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    Private Sub ugrUmrechn_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrUmrechn.AfterRowUpdate
        dbupdate(daUmrechn, dsAdmin, ugrUmrechn, "Def1Umrechn")
        ugrUmrechn.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    ''' <summary>
    ''' The HKS update saves to Def1HKS, while the insert handler reads its next key from
    ''' Def1KlasseHKS.
    ''' </summary>
    Private Sub ugrHKS_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrHKS.AfterRowUpdate
        dbupdate(daHKS, dsAdmin, ugrHKS, "Def1HKS")
        ugrHKS.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    Private Sub ugrMess_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMess.AfterRowUpdate
        dbupdate(daMess, dsAdmin, ugrMess, "Def1Mess")
        ugrMess.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    Private Sub ugrGuete_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrGuete.AfterRowUpdate
        dbupdate(daGuete, dsAdmin, ugrGuete, "Def1Guete")
        ugrGuete.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    Private Sub ugrTeilarbeit_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrTeilarbeit.AfterRowUpdate
        dbupdate(daTeilarbeit, dsAdmin, ugrTeilarbeit, "Def1Teilarbeit")
        ugrTeilarbeit.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    ''' <summary>
    ''' The Benutz update does the shared save and re-sort, then shows the two cells that its insert
    ''' handler hid.
    ''' </summary>
    Private Sub ugrBenutz_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrBenutz.AfterRowUpdate
        dbupdate(daBenutz, dsAdmin, ugrBenutz, "Def1Benutz")
        ugrBenutz.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
        ' ULogin and UStatus are hidden while a new user row is being entered and are shown again
        ' once the row has been committed.
        e.Row.Cells("ULogin").Hidden = False
        e.Row.Cells("UStatus").Hidden = False
    End Sub
    ''' <summary>
    ''' Handles the Baumzu update: along with the shared save, a newly added species also gets a
    ''' matching row in IniM0Formigkeit.
    ''' </summary>
    Private Sub ugrBaumzu_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrBaumzu.AfterRowUpdate
        ' The key of the new IniM0Formigkeit row: the IDBa of the new species.
        Dim lngMaxKey As Integer
        Try
            ' VB's And does not short-circuit, so dbupdate runs on every Baumzu update, whether or
            ' not blnBaumzuNew is set; the extra insert only happens when both are True.
            If blnBaumzuNew And dbupdate(daBazu, dsAdmin, ugrBaumzu, "Def1Bazu") Then
                ' The connection stays open from the load, so it is opened only when closed.
                If DbConnection1.State = ConnectionState.Closed Then DbConnection1.Open()
                ' IDBa is the value that ugrBaumzu_AfterRowInsert put into the row: GetLast on
                ' Def1BaZuordnung plus 1.
                lngMaxKey = CInt(e.Row.Cells("IDBa").Value)
                ' The SQL is built by concatenating the integer key, and the second column is
                ' always written as 10; for example, a key of 42 yields VALUES(42,10).
                strsql = "INSERT INTO IniM0Formigkeit(IdBa, IDFormigkeit) VALUES(" & lngMaxKey & ",10)"
                ' The command is stored in clsDB.sqlCommand and runs on the shared DbConnection1,
                ' not on a connection of its own.
                clsDB.sqlCommand = New OleDbCommand(strsql, DbConnection1)
                clsDB.sqlCommand.ExecuteNonQuery()
                ' The flag is cleared only after the extra insert has run. A later edit of the row
                ' therefore does not insert a second IniM0Formigkeit row, while a failed save or a
                ' failed insert leaves the flag set, so the next update tries again.
                blnBaumzuNew = False
            End If
            ' The re-sort sits inside the Try, so it is skipped when the extra insert throws.
            ugrBaumzu.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
        Catch ex As Exception
            ' Any error from the save, the connection or the extra insert is only shown to the
            ' user; the row stays in the grid as it is.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The update saves under the name Def1MWSTSatz, while the delete handler passes Def1MWSTsatz.
    ''' </summary>
    Private Sub ugrMWSTSatz_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMWSTSatz.AfterRowUpdate
        dbupdate(daMWSTSatz, dsAdmin, ugrMWSTSatz, "Def1MWSTSatz")
        ugrMWSTSatz.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    Private Sub ugrZahlbed_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrZahlbed.AfterRowUpdate
        dbupdate(daZahlbed, dsAdmin, ugrZahlbed, "Def1Zahlbed")
        ugrZahlbed.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub
    Private Sub ugrKoll_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrKoll.AfterRowUpdate
        dbupdate(daBaKoll, dsAdmin, ugrKoll, "Def1BaKoll")
        ugrKoll.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
    End Sub

    ''' <summary>
    ''' The HKS key goes into the column captioned ID, while the value is read from IDHKSKl in
    ''' Def1KlasseHKS.
    ''' </summary>
    Private Sub ugrHKS_AfterRowInsert(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrHKS.AfterRowInsert
        e.Row.Cells("ID").Value() = GetLast("IDHKSKl", "Def1KlasseHKS") + 1
        ' The cursor is placed in the class cell, so the user can type the new entry at once.
        e.Row.Cells("HKS-Klasse").Activate()
    End Sub
    Private Sub ugrGuete_AfterRowInsert(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrGuete.AfterRowInsert
        ' Güteklassen keys step by 10, not 1; for example, if GetLast returns 30, the new row gets
        ' 40.
        e.Row.Cells("ID").Value() = GetLast("IDGuete", "Def1Gueteklassen") + 10
        e.Row.Cells("Guete").Activate()
    End Sub
    Private Sub ugrTeilarbeit_AfterRowInsert(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrTeilarbeit.AfterRowInsert
        ' Teilarbeit keys also step by 10, read from IDTA in Def1Teilarbeit.
        e.Row.Cells("ID").Value() = GetLast("IDTA", "Def1Teilarbeit") + 10
        e.Row.Cells("Teilarbeit").Activate()
    End Sub
    ''' <summary>
    ''' A new user row gets no key here; it only hides ULogin and UStatus until the update handler
    ''' shows them again.
    ''' </summary>
    Private Sub ugrBenutz_AfterRowInsert(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrBenutz.AfterRowInsert
        e.Row.Cells("ULogin").Hidden = True
        e.Row.Cells("UStatus").Hidden = True
    End Sub
    Private Sub ugrBaumzu_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrBaumzu.AfterRowInsert
        ' The species key comes from Def1BaZuordnung, although the grid saves through daBazu; the
        ' extra insert in the update handler reuses this value.
        e.Row.Cells("IDBa").Value() = GetLast("IDBa", "Def1BaZuordnung") + 1
        e.Row.Cells("Baumart").Activate()
        ' Marks that the next Baumzu update must also create the IniM0Formigkeit row.
        blnBaumzuNew = True
    End Sub
    Private Sub ugrMWSTSatz_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrMWSTSatz.AfterRowInsert
        ' VAT-rate keys step by 1 from the largest IDMWST, and the cursor moves to the percentage
        ' cell.
        e.Row.Cells("IDMWST").Value() = GetLast("IDMWST", "Def1MWSTSatz") + 1
        e.Row.Cells("Prozentsatz").Activate()
    End Sub
    Private Sub ugrZahlbed_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrZahlbed.AfterRowInsert
        ' The payment-terms key is read from IDZahl in Def1Zahlbed but written to the cell keyed
        ' ID.
        e.Row.Cells("ID").Value() = GetLast("IDZahl", "Def1Zahlbed") + 1
        e.Row.Cells("Zahlungsbedingung").Activate()
    End Sub
    Private Sub ugrKoll_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrKoll.AfterRowInsert
        ' The collective key is read from Def1BaKollektiv, while saves go to Def1BaKoll.
        e.Row.Cells("ID").Value() = GetLast("IDKollektiv", "Def1BaKollektiv") + 1
        e.Row.Cells("Kollektivart").Activate()
    End Sub

    ''' <summary>
    ''' Sets up the print preview for the Staat grid; the five preview handlers after it use the
    ''' same settings and differ only in header text and document name.
    ''' </summary>
    Private Sub ugrStaat_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrStaat.InitializePrintPreview
        ' All columns are scaled to fit the width of one page, however many pages the rows need.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        ' The preview opens in an 800 by 500 dialog at 100 percent zoom.
        e.PrintPreviewSettings.Zoom = 1.0
        ' strDate comes from elsewhere in the form and is printed into the header, so every page
        ' shows the same date string.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Angaben zu Staaten am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' The Infragistics footer token <#> is replaced with the page number on each page.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' Cell contents are clipped to their cell bounds when printed.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        ' The document name is the name the print job carries.
        e.PrintDocument.DocumentName() = "Staaten"
    End Sub
    ''' <summary>
    ''' Same layout for the conversion factors; the header text has two spaces before the date.
    ''' </summary>
    Private Sub ugrUmrechn_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrUmrechn.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Umrechnungsfaktoren am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName() = "Umrechnungsfaktor"
    End Sub
    ''' <summary>
    ''' Same layout for the HKS class definitions.
    ''' </summary>
    Private Sub ugrHKS_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrHKS.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0
        e.DefaultLogicalPageLayoutInfo.PageHeader = "HKS-Klassen-Definition am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName() = "HKSKlassenDefinition"
    End Sub
    ''' <summary>
    ''' Same layout for the Messzahl definitions.
    ''' </summary>
    Private Sub ugrMess_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrMess.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Messzahl-Definition am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName() = "Messzahl"
    End Sub
    ''' <summary>
    ''' Same layout for the quality classes; only the document name uses the umlaut spelling.
    ''' </summary>
    Private Sub ugrGuete_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrGuete.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Gueteklassen-Definition am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName() = "Güteklasse"
    End Sub
    ''' <summary>
    ''' Same layout for the Teilarbeit definitions, the last of the six grids that have a print
    ''' preview handler.
    ''' </summary>
    Private Sub ugrTeilarbeit_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrTeilarbeit.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Teilarbeit-Definition am  " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName() = "Teilarbeit"
    End Sub

End Class
