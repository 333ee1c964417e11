' Sets up the print previews of the admin grids, keeps the "Standard" column of several lookup
' grids to one marked row, and handles the print buttons. A print button sets a white background,
' calls PrintPreview and then resets the appearance. For grids with an InitializePrintPreview
' handler here, that call raises the handler, which sets the header, footer and page fit. The
' Standard checks share global state: Lib_global.strsql, Lib_global.strmessage,
' Lib_IROM.strstandard and, for the tax grid, clsDB.sqlCommand and clsDB.reader. Each check reads
' the database before the grid commits the edit, so it can undo the cell and cancel the update.
Imports System.Data.OleDb                  'to use OleDbconnection
Imports Infragistics.Win

Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when ugrBenutz.PrintPreview is called, before the dialog opens. The other
    ''' InitializePrintPreview handlers below repeat the same layout and change only the header text
    ''' and the document name, so a layout change must be made in each of them.
    ''' </summary>
    Private Sub ugrBenutz_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrBenutz.InitializePrintPreview
        With e
            ' FitWidthToPages = 1 scales every column onto one page width, so wide grids shrink
            ' rather than spilling onto extra pages across.
            .DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
            .PrintPreviewSettings.DialogHeight = 500
            .PrintPreviewSettings.DialogWidth = 800
            .PrintPreviewSettings.Zoom = 1.0
            ' The header shows Lib_global.strDate as it is when the preview opens. That value
            ' comes from elsewhere, so the printed date is whatever that global holds at this
            ' point.
            .DefaultLogicalPageLayoutInfo.PageHeader = "Benutzer-Definition am  " & Lib_global.strDate
            .DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            ' "<#>" is the grid printer's page number token, so each page prints its own number on
            ' the right of the footer.
            .DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
            .DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
            .DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            ' ClippingOverride.Yes clips cell text to its cell on the printed page instead of
            ' letting it run over neighbouring cells.
            .DefaultLogicalPageLayoutInfo.ClippingOverride = UltraWinGrid.ClippingOverride.Yes
            ' DocumentName names the print job shown in the printer queue.
            .PrintDocument.DocumentName = "Benutzer"
        End With
    End Sub

    ''' <summary>
    ''' Same layout as the user grid. Only the header text and the document name identify the tree
    ''' species assignment.
    ''' </summary>
    Private Sub ugrBaumzu_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrBaumzu.InitializePrintPreview
        With e
            .DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
            .PrintPreviewSettings.DialogHeight = 500
            .PrintPreviewSettings.DialogWidth = 800
            .PrintPreviewSettings.Zoom = 1.0
            .DefaultLogicalPageLayoutInfo.PageHeader = "Baumarten-Zuordnung am  " & Lib_global.strDate
            .DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
            .DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
            .DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.ClippingOverride = UltraWinGrid.ClippingOverride.Yes
            .PrintDocument.DocumentName = "Baumartenzuordnung"
        End With
    End Sub

    ''' <summary>
    ''' Same layout for the VAT rate grid. Both this handler and the BeforeCellUpdate handler
    ''' further down act on ugrMWSTSatz.
    ''' </summary>
    Private Sub ugrMWSTSatz_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrMWSTSatz.InitializePrintPreview
        With e
            .DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
            .PrintPreviewSettings.DialogHeight = 500
            .PrintPreviewSettings.DialogWidth = 800
            .PrintPreviewSettings.Zoom = 1.0
            .DefaultLogicalPageLayoutInfo.PageHeader = "Mehrwertsteuersätze am  " & Lib_global.strDate
            .DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
            .DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
            .DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.ClippingOverride = UltraWinGrid.ClippingOverride.Yes
            .PrintDocument.DocumentName = "Mehrwertsteuersatz"
        End With
    End Sub

    ''' <summary>
    ''' Same layout for the payment terms grid, reached through the Zahlbed print button at the end
    ''' of the file.
    ''' </summary>
    Private Sub ugrZahlbed_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrZahlbed.InitializePrintPreview

        With e
            .DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
            .PrintPreviewSettings.DialogHeight = 500
            .PrintPreviewSettings.DialogWidth = 800
            .PrintPreviewSettings.Zoom = 1.0
            .DefaultLogicalPageLayoutInfo.PageHeader = "Zahlungsbedingungen am  " & Lib_global.strDate
            .DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
            .DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
            .DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.ClippingOverride = UltraWinGrid.ClippingOverride.Yes
            .PrintDocument.DocumentName = "Zahlungsbedingungen"
        End With
    End Sub

    ''' <summary>
    ''' Same layout for the species collective grid. It runs whenever ugrKoll.PrintPreview is
    ''' called.
    ''' </summary>
    Private Sub ugrKoll_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrKoll.InitializePrintPreview

        With e
            .DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
            .PrintPreviewSettings.DialogHeight = 500
            .PrintPreviewSettings.DialogWidth = 800
            .PrintPreviewSettings.Zoom = 1.0
            .DefaultLogicalPageLayoutInfo.PageHeader = "Baumarten-Kollektive am  " & Lib_global.strDate
            .DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
            .DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
            .DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .DefaultLogicalPageLayoutInfo.ClippingOverride = UltraWinGrid.ClippingOverride.Yes
            .PrintDocument.DocumentName = "Baumartenkollektive"
        End With

    End Sub

    ''' <summary>
    ''' Allows at most one Standard row per HKS sort in the quality class grid. Only edits to the
    ''' "Standard" column are checked. Other columns and null values go through unchanged.
    ''' </summary>
    Private Sub ugrGuete_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrGuete.BeforeCellUpdate
        ' check if updated cell in column status
        If e.Cell.Column.Key = "Standard" Then
            ' A DBNull cell would make CBool throw, so null cells skip the check and the edit is
            ' allowed.
            If Not IsDBNull(e.Cell.Value) Then
                ' status true means that this row was selected as standard before --> now no standard
                If Not CBool(e.Cell.Value) Then
                    ' In a Before event the cell still holds its old value. False here means the
                    ' row is being switched to standard. The lookup is limited to rows with the
                    ' same IDHKSSO, taken from the grid's active row, so each HKS sort may have
                    ' its own standard.
                    Lib_global.strsql = "SELECT IDGuete, Guete, Standard FROM Def1Gueteklassen WHERE (Standard = " & clsDB.intTrue & ") AND IDHKSSO = (" & ugrGuete.ActiveRow.Cells("IDHKSSO").Value.ToString & ")"
                    ' When seekstandard returns True, another standard row already exists. The
                    ' message then shows Lib_IROM.strstandard as that call left it.
                    If (Lib_IROM.seekstandard(Lib_global.strsql) = True) Then
                        ' UndoCell puts the checkbox back to its old value on screen. Cancelling
                        ' the event alone would stop the commit, but the pending edit could stay
                        ' visible.
                        ugrGuete.PerformAction(UltraWinGrid.UltraGridAction.UndoCell, True, True)
                        Lib_global.strmessage = "Es darf nur eine Zeile pro HKS-Sorte als Standard gekennzeichnet werden. " & vbNewLine & vbNewLine & _
                        "     Bitte deaktivieren Sie den Standard bei    " & vbNewLine & vbNewLine & _
                        "      " & Lib_IROM.strstandard & vbNewLine & vbNewLine & _
                        " und kennzeichnen dann Ihre neue Standard-Auswahl."
                        MsgBox(Lib_global.strmessage, MsgBoxStyle.Critical, "Achtung")
                        ' Cancelling stops the grid from writing the new value. The user must
                        ' first clear the existing standard, which passes this check because the
                        ' old value is True.
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same rule as the quality grid, but for the whole state table with no grouping. So at
    ''' most one row of Def1Staat may be standard.
    ''' </summary>
    Private Sub ugrStaat_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrStaat.BeforeCellUpdate
        ' check if updated cell in column status
        If e.Cell.Column.Key = "Standard" Then
            If Not IsDBNull(e.Cell.Value) Then
                ' status true means that this row was selected as standard before --> now no standard
                If Not CBool(e.Cell.Value) Then
                    ' clsDB.strSprache is put in as the column name, so the query reads the
                    ' language column chosen at runtime. clsDB.intTrue supplies the literal this
                    ' database uses for true.
                    Lib_global.strsql = "SELECT IDStaat, " & clsDB.strSprache & " , Standard FROM Def1Staat WHERE Standard = " & clsDB.intTrue
                    If (Lib_IROM.seekstandard(Lib_global.strsql) = True) Then
                        ugrStaat.PerformAction(UltraWinGrid.UltraGridAction.UndoCell, True, True)
                        Lib_global.strmessage = "Es darf nur eine Zeile als Standard gekennzeichnet werden. " & vbNewLine & vbNewLine & _
                        "     Bitte deaktivieren Sie den Standard bei    " & vbNewLine & vbNewLine & _
                        "      " & Lib_IROM.strstandard & vbNewLine & vbNewLine & _
                        " und kennzeichnen dann Ihre neue Standard-Auswahl."
                        MsgBox(Lib_global.strmessage, MsgBoxStyle.Critical, "Achtung")
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other Standard checks, this one runs its own query on DbConnection1 instead of
    ''' calling seekstandard. It builds the message text itself from the first result row. Any
    ''' failure is caught, shown and treated as a cancelled edit.
    ''' </summary>
    Private Sub ugrMWSTSatz_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrMWSTSatz.BeforeCellUpdate
        Try
            ' check if updated cell in column status
            If e.Cell.Column.Key = "Standard" Then
                If Not IsDBNull(e.Cell.Value) Then
                    ' status true means that this row was selected as standard before --> now no standard
                    If Not CBool(e.Cell.Value) Then
                        Lib_global.strsql = "SELECT IDMWST, Prozentsatz, Standard FROM Def1MWSTSatz WHERE Standard = " & clsDB.intTrue
                        ' The connection stays open from the load, so it is opened only when closed.
                        If DbConnection1.State = ConnectionState.Closed Then DbConnection1.Open()
                        ' The command and reader go into the shared clsDB fields, so they replace
                        ' any command or reader stored there by other code.
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, DbConnection1)
                        clsDB.reader = clsDB.sqlCommand.ExecuteReader()
                        ' Only the first matching row is read. If several rows are already
                        ' standard, the message names just the first one returned.
                        If (clsDB.reader.HasRows) Then
                            clsDB.reader.Read()
                            ' The existing standard is named by its key. For example, IDMWST 3
                            ' gives "ID 3", not the percentage.
                            Lib_IROM.strstandard = "ID " + clsDB.reader.GetValue(0).ToString()
                            ugrMWSTSatz.PerformAction(UltraWinGrid.UltraGridAction.UndoCell, True, True)
                            Lib_global.strmessage = "Es darf nur eine Zeile als Standard gekennzeichnet werden. " & vbNewLine & vbNewLine & _
                            "     Bitte deaktivieren Sie den Standard bei    " & vbNewLine & vbNewLine & _
                            "      " & Lib_IROM.strstandard & vbNewLine & vbNewLine & _
                            " und kennzeichnen dann Ihre neue Standard-Auswahl."
                            MsgBox(Lib_global.strmessage, MsgBoxStyle.Critical, "Achtung")
                            e.Cancel = True
                        End If
                        ' The reader is closed on both paths, whether a row was found or not. This
                        ' frees the open connection for the next command on DbConnection1.
                        clsDB.reader.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' When opening or querying fails, the error text is shown and the edit is cancelled, so
            ' no Standard value is committed unchecked.
            MsgBox(ex.Message)
            e.Cancel = True
            ' The reader may be missing or already closed, depending on where the exception came
            ' from. The check avoids calling Close on Nothing or closing it twice.
            If clsDB.reader IsNot Nothing AndAlso Not clsDB.reader.IsClosed Then clsDB.reader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same one-standard rule for the payment terms table, checked through seekstandard.
    ''' </summary>
    Private Sub ugrZahlbed_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrZahlbed.BeforeCellUpdate
        ' check if updated cell in column status
        If e.Cell.Column.Key = "Standard" Then
            If Not IsDBNull(e.Cell.Value) Then
                ' status true means that this row was selected as standard before --> now no standard
                If Not CBool(e.Cell.Value) Then
                    ' As for states, the language column comes from clsDB.strSprache, and the
                    ' lookup covers the whole Def1Zahlbed table.
                    Lib_global.strsql = "SELECT IDZahl, " & clsDB.strSprache & " , Standard FROM Def1Zahlbed WHERE Standard = " & clsDB.intTrue
                    If (Lib_IROM.seekstandard(Lib_global.strsql) = True) Then
                        ugrZahlbed.PerformAction(UltraWinGrid.UltraGridAction.UndoCell, True, True)
                        Lib_global.strmessage = "Es darf nur eine Zeile als Standard gekennzeichnet werden. " & vbNewLine & vbNewLine & _
                        "     Bitte deaktivieren Sie den Standard bei    " & vbNewLine & vbNewLine & _
                        "      " & Lib_IROM.strstandard & vbNewLine & vbNewLine & _
                        " und kennzeichnen dann Ihre neue Standard-Auswahl."
                        MsgBox(Lib_global.strmessage, MsgBoxStyle.Critical, "Achtung")
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same one-standard rule for species collectives. An edit is refused while another collective
    ''' is marked standard.
    ''' </summary>
    Private Sub ugrKoll_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrKoll.BeforeCellUpdate
        ' check if updated cell in column status
        If e.Cell.Column.Key = "Standard" Then
            If Not IsDBNull(e.Cell.Value) Then
                ' status true means that this row was selected as standard before --> now no standard
                If Not CBool(e.Cell.Value) Then
                    ' Def1BaKollektiv is searched across all rows, with no grouping by species or
                    ' sort.
                    Lib_global.strsql = "SELECT IDKollektiv, " & clsDB.strSprache & " , Standard FROM Def1BaKollektiv WHERE Standard = " & clsDB.intTrue
                    If (Lib_IROM.seekstandard(Lib_global.strsql) = True) Then
                        ugrKoll.PerformAction(UltraWinGrid.UltraGridAction.UndoCell, True, True)
                        Lib_global.strmessage = "Es darf nur eine Zeile als Standard gekennzeichnet werden. " & vbNewLine & vbNewLine & _
                        "     Bitte deaktivieren Sie den Standard bei    " & vbNewLine & vbNewLine & _
                        "      " & Lib_IROM.strstandard & vbNewLine & vbNewLine & _
                        " und kennzeichnen dann Ihre neue Standard-Auswahl."
                        MsgBox(Lib_global.strmessage, MsgBoxStyle.Critical, "Achtung")
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Print buttons all follow one pattern: white background, preview, then reset in Finally. The
    ''' reset runs even when the preview throws, so the on-screen grid never keeps the print
    ''' background.
    ''' </summary>
    Private Sub btnPrinttbpgStaat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgStaat.Click
        Try
            ugrStaat.DisplayLayout.Appearance.BackColor = Color.White
            ' PrintPreview raises the grid's InitializePrintPreview event where a handler exists.
            ' ugrStaat has none in this code, so it prints with the grid's default page layout.
            ugrStaat.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' ResetAppearance restores the whole DisplayLayout.Appearance object to its defaults,
            ' not just BackColor. Any other setting placed on that object is cleared after each
            ' print.
            ugrStaat.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the conversion grid with the same white-background pattern. No page header handler is
    ''' defined for it here.
    ''' </summary>
    Private Sub btnPrinttbpgUmrechn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgUmrechn.Click
        Try
            ugrUmrechn.DisplayLayout.Appearance.BackColor = Color.White
            ugrUmrechn.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrUmrechn.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the HKS grid the same way. Errors are shown in a message box and the appearance is
    ''' still reset.
    ''' </summary>
    Private Sub btnPrinttbpgHKS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgHKS.Click
        Try
            ugrHKS.DisplayLayout.Appearance.BackColor = Color.White
            ugrHKS.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrHKS.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the measurement grid with the same white background and reset pattern.
    ''' </summary>
    Private Sub btnPrinttbpgMess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgMess.Click
        Try
            ugrMess.DisplayLayout.Appearance.BackColor = Color.White
            ugrMess.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrMess.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the quality class grid. Edits there are guarded by ugrGuete_BeforeCellUpdate above.
    ''' </summary>
    Private Sub btnPrinttbpgGuete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgGuete.Click
        Try
            ugrGuete.DisplayLayout.Appearance.BackColor = Color.White
            ugrGuete.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrGuete.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the partial work grid with the same pattern.
    ''' </summary>
    Private Sub btnPrinttbpgTeilarbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgTeilarbeit.Click
        Try
            ugrTeilarbeit.DisplayLayout.Appearance.BackColor = Color.White
            ugrTeilarbeit.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrTeilarbeit.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' This preview raises ugrBenutz_InitializePrintPreview, so the header and footer set there
    ''' appear on the output.
    ''' </summary>
    Private Sub btnPrinttbpgBenutz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgBenutz.Click
        Try
            ugrBenutz.DisplayLayout.Appearance.BackColor = Color.White
            ugrBenutz.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrBenutz.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' This preview raises ugrBaumzu_InitializePrintPreview for its header and page fit.
    ''' </summary>
    Private Sub btnPrinttbpgBaumzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgBaumzu.Click
        Try
            ugrBaumzu.DisplayLayout.Appearance.BackColor = Color.White
            ugrBaumzu.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrBaumzu.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the deduction grid with the same pattern. No page header handler is defined for it
    ''' here.
    ''' </summary>
    Private Sub btnPrinttbpgAbschlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgAbschlag.Click
        Try
            ugrAbschlag.DisplayLayout.Appearance.BackColor = Color.White
            ugrAbschlag.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrAbschlag.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' This preview raises ugrMWSTSatz_InitializePrintPreview, which sets the VAT header and the
    ''' "Mehrwertsteuersatz" document name.
    ''' </summary>
    Private Sub btnPrinttbpgMWST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgMWST.Click
        Try
            ugrMWSTSatz.DisplayLayout.Appearance.BackColor = Color.White
            ugrMWSTSatz.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrMWSTSatz.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    ''' <summary>
    ''' This preview raises ugrZahlbed_InitializePrintPreview. The reset in Finally runs after the
    ''' preview dialog returns or fails.
    ''' </summary>
    Private Sub btnPrinttbpgZahlbed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgZahlbed.Click
        Try
            ugrZahlbed.DisplayLayout.Appearance.BackColor = Color.White
            ugrZahlbed.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrZahlbed.DisplayLayout.ResetAppearance()
        End Try
    End Sub


End Class
