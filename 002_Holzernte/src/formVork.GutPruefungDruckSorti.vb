' Validates the grading and bucking inputs for one tree species, exports two result grids to
' Excel, opens print previews of them, and resets and switches the assortment input controls.
' proofGutSingle rebuilds the form-level writestr message list and returns False if any "FEHLER"
' check fires; "HINWEIS" lines are only advice and leave the result unchanged. Each export handler
' writes to a fixed file name under clsDB.strEXCELExportPath, and asks for a new name only when
' that file already exists. Each print handler sets a white background and calls PrintPreview,
' which raises the matching InitializePrintPreview handler to set up the pages; the Finally block
' then resets the layout appearance. clearsorti, showsorti and showlaeng are called with the
' form's other code to clear the assortment fields and to show or enable controls for the chosen
' assortment kind or length mode.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the checks in a fixed order and keeps going after a failure, so one call lists every
    ''' problem in writestr. The result starts True and is set to False by any FEHLER, or by any
    ''' exception inside the Try.
    ''' </summary>
    Private Function proofGutSingle() As Boolean

        Dim mdKrone As Boolean = False
        ' The Krone flag comes from the active row of the species combo. This read happens before
        ' the Try, so a missing active row or a value that can't be converted to Boolean throws to
        ' the caller and is not shown by the Catch below.
        mdKrone = Me.ucbGutBA.ActiveRow.Cells("Krone").Value

        proofGutSingle = True
        'Fehlertext eingrenzen auf betroffenen Datensatz
        writestr = "Fehlerliste: Einzelbearbeitung-Baumart: " & vbCrLf & "   " & ucbGutBA.Text & vbCrLf
        ' writestr is rebuilt from scratch here, so text from an earlier call does not carry over;
        ' every later check appends to it.
        writestr = "Fehlerliste: AushaltungsKriterien und Güte-Ansprache " & vbCrLf & vbCrLf
        Try
            ' Aufarbeitungszopf
            If IsNothing(ucbeBHDv.Value) Or CInt(ucbeBHDv.Value) = 0 Then
                ' Or evaluates both sides, and CInt(Nothing) is 0, so an empty field is caught
                ' either way. The message quotes column 10 of the shared clsDB.reader; if that
                ' reader is closed or not on a row, the exception ends all checks through the
                ' Catch.
                writestr = writestr & "FEHLER : Aufarbeitungszopf = " & clsDB.reader.GetValue(10).ToString & vbCrLf
                proofGutSingle = False
            End If

            ' A range whose lower bound is above the upper bound fails, e.g. von 20 and bis 15.
            ' Equal bounds pass.
            If CInt(ucbeBHDv.Value) > CInt(ucbeBHDb.Value) Then
                writestr = writestr & "FEHLER : Aufarbeitungszopf Minimum > Maximum " & vbCrLf
                proofGutSingle = False
            End If

            ' The BHD limits are read from label text with Val; text that doesn't start with a
            ' number gives 0, so any positive input then produces this hint.
            If CInt(ucbeBHDv.Value) > Val(Me.lblBHDvG.Text) Then
                writestr = writestr & "HINWEIS : Aufarbeitungszopf von > BHD " & vbCrLf
            End If

            If CInt(ucbeBHDb.Value) > Val(Me.lblBHDbG.Text) Then
                writestr = writestr & "HINWEIS : Aufarbeitungszopf bis > BHD " & vbCrLf
            End If

            ' Kronen-Nutzungsgrad
            If mdKrone = True Then
                ' Checked only for species whose row has Krone set. 0 and 100 are both allowed.
                If CInt(ucbeKroneNz.Value) < 0 Or CInt(ucbeKroneNz.Value) > 100 Then
                    writestr = writestr & "FEHLER : Kronen-Nutzungsgrad < 0 oder > 100 % " & vbCrLf
                    proofGutSingle = False
                End If
            End If

            ' Xholz-Air
            If CInt(ucbexlang.Value) > Val(Me.lblBHDbG.Text) Then
                writestr = writestr & "HINWEIS : X-Holz-lang BHD  > BHD-Maximum " & vbCrLf
            End If
            ' Like the X-wood diameter hint above, a length over 7 m is only reported and does not
            ' fail the check.
            If CInt(ucbeStLang.Value) > 7 Then
                writestr = writestr & "HINWEIS : X-Holz-Länge  > 7 m " & vbCrLf
            End If

            ' The X-wood share must lie between 0 and 100 inclusive.
            If CInt(ucbeStpr.Value) < 0 Or CInt(ucbeStpr.Value) > 100 Then
                writestr = writestr & "FEHLER : X-Holz-Anteil < 0 oder > 100 %" & vbCrLf
                proofGutSingle = False
            End If
            ' X-wood length and share must be given together. Length 4 with share 0 fails with
            ' "Anteil = 0"; both 0 skips this block.
            If CInt(ucbeStLang.Value) > 0 Or CInt(ucbeStpr.Value) > 0 Then
                If CInt(ucbeStpr.Value) = 0 Then
                    writestr = writestr & "FEHLER : X-Holz-Anteil = 0" & vbCrLf
                    proofGutSingle = False
                End If
                If CInt(ucbeStLang.Value) = 0 Then
                    writestr = writestr & "FEHLER : X-Holz-Länge = 0" & vbCrLf
                    proofGutSingle = False
                End If
            End If

            ' Kronebruch-Anteil
            If CInt(ucbeKrBr.Value) < 0 Or CInt(ucbeKrBr.Value) > 100 Then
                writestr = writestr & "FEHLER : Kronenbruch-Anteil < 0 oder > 100 %" & vbCrLf
                proofGutSingle = False
            End If

            ' Gueteangaben am Schluss

            If CInt(ucbePr1.Value) = 0 And _
               ucbgut11.Text = vbNullString And _
               CInt(ucbelang11.Value) = 0 And _
               ucbgut12.Text = vbNullString And _
               CInt(ucbelang12.Value) = 0 And _
               ucbgut13.Text = vbNullString Then
                ' Fires only when collective 1 has share 0, no grade in any of its three sections
                ' and no length in either of its first two sections. Filling any one of these
                ' skips the error.
                writestr = writestr & "FEHLER : Stammholz-Güte-Angaben !" & vbCrLf
                proofGutSingle = False

            End If

            ' Adds the four collective shares into the form-level intkollsum. Only a total above
            ' 100 fails: 60+30+0+0 = 90 passes, while 60+50 = 110 fails.
            intkollsum = CInt(ucbePr1.Value) + CInt(ucbePr2.Value) + CInt(ucbePr3.Value) + CInt(ucbePr4.Value)
            If intkollsum > 100 Then
                writestr = writestr & "FEHLER : Stammholz-Stammanteile ergeben nicht 100 %" & vbCrLf
                proofGutSingle = False
            End If


            ' Two rules repeat for each collective. A section with a length greater than 0 must
            ' have a grade, and the next section must have a grade whenever the current section
            ' has a length. For example, length11 = 4 with grade12 empty gives the "Folge-Güte"
            ' error. No length field is checked for section 3.
            If ucbgut11.Text = vbNullString And CInt(ucbelang11.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 1 Abschnitt 1" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut12.Text = vbNullString And CInt(ucbelang11.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 1 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut12.Text = vbNullString And CInt(ucbelang12.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 1 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut13.Text = vbNullString And CInt(ucbelang12.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 1 Abschnitt 3" & vbCrLf
                proofGutSingle = False
            End If

            ' kollektiv 2
            If ucbgut21.Text = vbNullString And CInt(ucbelang21.Value) > 0 Then
                ' Collectives 2 to 4 apply the same two rules as collective 1, but they have no
                ' all-empty check, so an unused collective passes.
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 2 Abschnitt 1" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut22.Text = vbNullString And CInt(ucbelang21.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 2 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut22.Text = vbNullString And CInt(ucbelang22.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 2 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut23.Text = vbNullString And CInt(ucbelang22.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 2 Abschnitt 3" & vbCrLf
                proofGutSingle = False
            End If

            ' kollektiv 3
            If ucbgut31.Text = vbNullString And CInt(ucbelang31.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 3 Abschnitt 1" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut32.Text = vbNullString And CInt(ucbelang31.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 3 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut32.Text = vbNullString And CInt(ucbelang32.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 3 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut33.Text = vbNullString And CInt(ucbelang32.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 3 Abschnitt 3" & vbCrLf
                proofGutSingle = False
            End If

            ' kollektiv 4
            If ucbgut41.Text = vbNullString And CInt(ucbelang41.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 4 Abschnitt 1" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut42.Text = vbNullString And CInt(ucbelang41.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 4 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut42.Text = vbNullString And CInt(ucbelang42.Value) > 0 Then
                writestr = writestr & "FEHLER : Länge ohne Güte im GüteKollektiv 4 Abschnitt 2" & vbCrLf
                proofGutSingle = False
            End If
            If ucbgut43.Text = vbNullString And CInt(ucbelang42.Value) > 0 Then
                writestr = writestr & "FEHLER : Fehlende Folge-Güte-Angabe im GüteKollektiv 4 Abschnitt 3" & vbCrLf
                proofGutSingle = False
            End If

            ' IL-Güte
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                ' Opens the shared connection only when it is closed. It is left open afterward
                ' for other callers.
                clsDB.DBConnection1.Open()
            End If

            ' Reads the industrial-wood grade rows for the current Hieb, the active species and
            ' the collective in uneKollG.
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDGuete, STammAnt_pz" &
            " FROM M3GueteIL " &
            " WHERE ((IDHieb = ?) AND (IDBa = ?) AND (IDKollektiv = ?)) " &
            "ORDER BY IDBa, IDKollektiv"

            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
            ' OleDb binds "?" placeholders by position and ignores the parameter names, so these
            ' three AddWithValue calls must stay in the same order as IDHieb, IDBa and IDKollektiv
            ' in the WHERE clause.
            clsDB.sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
            clsDB.sqlCommand.Parameters.AddWithValue("?", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            clsDB.sqlCommand.Parameters.AddWithValue("?", uneKollG.Value)
            Dim reader As OleDbDataReader = clsDB.sqlCommand.ExecuteReader
            Dim stAnt As Single
            If reader.HasRows Then
                stAnt = 0
                ' Sums column 4 (STammAnt_pz) over all returned rows.
                Do While reader.Read = True
                    stAnt = stAnt + CSng(reader.GetValue(4))
                Loop
                ' The total must be exactly 100: 60+40 passes, 60+30 fails. If no rows are
                ' returned, the separate "Keine IL-Güte-Angaben" error is reported instead.
                If stAnt < 100 Or stAnt > 100 Then
                    writestr = writestr & "FEHLER : Industrieholz-Anteile ergeben nicht 100 %" & vbCrLf
                    proofGutSingle = False
                End If
            Else
                writestr = writestr & "FEHLER : Keine IL-Güte-Angaben" & vbCrLf
                proofGutSingle = False
            End If
            ' Closes the reader so the shared connection can run later commands.
            reader.Close()

        Catch ex As Exception
            ' On any exception the message is shown and the check fails; checks after the
            ' failing line do not run.
            MsgBox(ex.Message)
            proofGutSingle = False
        End Try
    End Function
    ''' <summary>
    ''' Exports ugrGute to Güteansprache.xls. If that file does not exist, it is written without
    ''' asking. If it exists, a save dialog offers that path; Cancel sets abortExport and ends
    ''' quietly, while OK exports to the chosen name.
    ''' </summary>
    Private Sub btnExceltbpgvorkgut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgvorkgut.Click
        Try
            Dim abortExport As Boolean = False
            ' Daten in Excel exportieren
            Dim strExcelFile As String = clsDB.strEXCELExportPath & "\" & "Güteansprache.xls"

            If My.Computer.FileSystem.FileExists(strExcelFile) Then
                Dim choooseFile = New SaveFileDialog
                choooseFile.Filter = "Excel-Dateien (*.xls)|*.xls"
                choooseFile.Title = "Speichern der Excel-Exportdatei"
                choooseFile.FileName = strExcelFile
                ' The dialog starts at the existing file, so accepting it unchanged writes over
                ' that file.
                If choooseFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strExcelFile = choooseFile.FileName
                Else
                    strExcelFile = String.Empty
                    abortExport = True
                End If
            End If

            If strExcelFile = String.Empty Then
                If abortExport = False Then
                    ' Shown only when the path is empty without a cancel. The empty path is
                    ' appended, so the message ends with no name.
                    MsgBox("Dateiexport schlug fehl, kein korrekter Datei-Pfad/Name " & strExcelFile)
                Else
                    'Nothing to Do
                End If
            Else
                ' Writes the grid as it is laid out on screen and then reports the target path.
                Me.UltraGridExcelExporter1.Export(Me.ugrGute, strExcelFile)
                MsgBox("Datei exportiert nach: " & strExcelFile)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Preview of ugrGute. The white background applies only during the preview.
    ''' </summary>
    Private Sub btnPrinttbpgvorkgut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgvorkgut.Click
        Try
            Me.ugrGute.DisplayLayout.Appearance.BackColor = Color.White
            ' PrintPreview raises ugrGute_InitializePrintPreview before the dialog appears, and
            ' that handler sets the page layout.
            Me.ugrGute.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after an error. ResetAppearance resets the whole layout appearance to
            ' default, not just the BackColor set above.
            Me.ugrGute.DisplayLayout.ResetAppearance()
        End Try
    End Sub
    ''' <summary>
    ''' Fits the grid to one page width and opens an 800x500 preview at 100 %. The header shows the
    ''' Hieb text and the form-level strDate.
    ''' </summary>
    Private Sub ugrGute_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrGute.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1 ' Prozent: 100%
        ' Set Page Header and Footer Text
        ' ------------------------------------
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Güte-Ansprache Hiebs-ID " & ucbHiebID.Text & "am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40

        ' Font Groesse
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        ' Horizontale Ausrichtung
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' Position
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' Footer-Paramter
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        ' Both header and footer get 40 as their height. "<#>" in the footer text is the grid
        ' print layout's page-number placeholder.
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Position
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' Clips cell content to the cell bounds on the printed page.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The name given to the print job.
        e.PrintDocument.DocumentName = "Güte-Ansprache"

    End Sub

    ''' <summary>
    ''' Same flow as the grading export, but for ugrBHDuH and the file BHDVerteilung.xls.
    ''' </summary>
    Private Sub btnExceltbpgvorkBHD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgvorkBHD.Click
        Try
            Dim abortExport As Boolean = False
            ' Daten in Excel exportieren
            Dim strExcelFile As String = clsDB.strEXCELExportPath & "\" & "BHDVerteilung.xls"

            If My.Computer.FileSystem.FileExists(strExcelFile) Then
                Dim choooseFile = New SaveFileDialog
                choooseFile.Filter = "Excel-Dateien (*.xls)|*.xls"
                choooseFile.Title = "Speichern der Excel-Exportdatei"
                choooseFile.FileName = strExcelFile
                ' As above, Cancel aborts quietly and OK takes the chosen name.
                If choooseFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strExcelFile = choooseFile.FileName
                Else
                    strExcelFile = String.Empty
                    abortExport = True
                End If
            End If

            If strExcelFile = String.Empty Then
                If abortExport = False Then
                    MsgBox("Dateiexport schlug fehl, kein korrekter Datei-Pfad/Name " & strExcelFile)
                Else
                    'Nothing to Do
                End If
            Else
                ' Exports the BHD distribution grid to the path that was finally chosen.
                Me.UltraGridExcelExporter1.Export(Me.ugrBHDuH, strExcelFile)
                MsgBox("Datei exportiert nach: " & strExcelFile)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Preview of ugrBHDuH with the same white-background and reset steps as the grading preview.
    ''' </summary>
    Private Sub btnPrinttbpgvorkBHD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgvorkBHD.Click
        Try
            Me.ugrBHDuH.DisplayLayout.Appearance.BackColor = Color.White
            ' Raises ugrBHDuH_InitializePrintPreview before the preview dialog appears.
            Me.ugrBHDuH.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after an error, and resets the whole layout appearance.
            Me.ugrBHDuH.DisplayLayout.ResetAppearance()
        End Try
    End Sub
    ''' <summary>
    ''' Same page setup as the grading preview, with a BHD-specific header and document name.
    ''' </summary>
    Private Sub ugrBHDuH_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrBHDuH.InitializePrintPreview
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1 ' Prozent: 100%
        ' Set Page Header and Footer Text
        ' ------------------------------------
        e.DefaultLogicalPageLayoutInfo.PageHeader = "BHD-Verteilung Hiebs-ID " & ucbHiebID.Text & " am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        ' Font Groesse
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        ' Horizontale Ausrichtung
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' Position
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        ' Footer-Paramter
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Position
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes

        ' The name given to the print job for the BHD distribution.
        e.PrintDocument.DocumentName = "BHD-Verteilung"

    End Sub

    ''' <summary>
    ''' Puts every assortment input back to its empty or default state. The "von" grade fields start
    ''' from the form-level intGutstandIL and intGutstandSTH, not from 0.
    ''' </summary>
    Private Sub clearsorti()
        Me.ucbgutnSTH.Enabled = False
        Me.lblgutn.Enabled = False
        Me.txtSorti.Text = vbNullString
        Me.cbRind.Checked = False

        Me.lblKollNr.Text = "" '3 = Energieholzlos

        Me.ucbBaLos.Value = vbNullString
        Me.ucbePrio.Value = 0
        Me.lbllosNr.Text = "0"
        ' The lot-number label is hidden and the lot combo is shown, so a new assortment takes its
        ' lot from the combo.
        Me.lbllosNr.Hide()
        Me.ucbeLos.Show()
        Me.ucbeLos.Value = vbNullString

        Me.ucbHKSSort.Text = vbNullString
        Me.ucbgutvIL.Value = intGutstandIL
        Me.ucbgutbIL.Text = vbNullString
        Me.ucbgutvSTH.Value = intGutstandSTH
        Me.ucbgutbSTH.Value = 0
        Me.ucbgutnSTH.Value = 0
        ' Value is set first and Text last, so the field shows empty rather than "0".
        Me.ucbgutnSTH.Text = vbNullString

        Me.cbKlamm.Checked = False

        Me.cbB.Checked = False
        Me.cbK.Checked = False
        Me.cbW.Checked = False
        Me.cbxEnergieholzLos.Checked = False

        Me.ucbeLMin.Value = 0
        Me.ucbeLMax.Value = 0
        Me.ucbLaeZu.Value = 0
        Me.ucbeueberm.Value = 0
        Me.lblEH.Text = "%"

        Me.uneLZugMincm.Value = 0

        Me.ucbRund.Value = 0
        ' Value and Text are both set so that the displayed text and the stored value agree.
        Me.ucbRund.Text = "0"

        ' The energy-wood limit mode defaults to 1, not 0.
        Me.ucbEHBegr.Value = 1

        Me.ucbeBHDmin.Value = 0
        Me.ucbeBHDmax.Value = 0

        Me.ucbeVolmin.Value = 0
        Me.ucbeVolmax.Value = 0
        Me.ucbeFussmin.Value = 0
        Me.ucbeFussmax.Value = 0
        Me.ucbeMittmin.Value = 0
        Me.ucbeMittmax.Value = 0
        Me.ucbeZopfmin.Value = 0
        Me.ucbeZopfmax.Value = 0

        Me.cbent.Checked = False
        Me.cbMitt.Checked = False
        Me.cbverm.Checked = False
        Me.cbabgelangt.Checked = False

        Me.cbges.Checked = False
        Me.cbabgelegt.Checked = False
    End Sub
    ''' <summary>
    ''' Shows and enables controls for one assortment kind: 1 is saw timber, 2 is industrial wood,
    ''' and 3 matches the energy-wood lot value noted in clearsorti. Any other value matches no Case
    ''' and leaves every control as it was.
    ''' </summary>
    Private Sub showsorti(ByVal intHKS As Integer)
        '1 = STH Sortiment
        '2 = Industrieholz 
        Select Case intHKS

            Case 1
                ' Saw timber uses the STH grade range and the follow-up grade field. The IL range
                ' and the industrial-wood group are turned off.
                Me.ucbgutvIL.Hide()
                Me.ucbgutbIL.Hide()
                Me.ucbgutvSTH.Show()
                Me.ucbgutbSTH.Show()
                Me.lblKlamm.Enabled = True
                Me.cbKlamm.Enabled = True
                Me.grpIL.Enabled = False

                Me.grpDurchm.Enabled = True
                Me.ucbRund.Enabled = True
                Me.lblRund.Enabled = True
                Me.lblent.Enabled = True
                Me.cbent.Enabled = True
                Me.lblMitte.Enabled = True
                Me.cbMitt.Enabled = True
                Me.lblverm.Enabled = True
                Me.cbverm.Enabled = True
                Me.lblabgelangt.Enabled = True
                Me.cbabgelangt.Enabled = True

                Me.lblges.Enabled = False
                Me.cbges.Enabled = False
                Me.lblabgelegt.Enabled = False
                Me.cbabgelegt.Enabled = False

                Me.ucbgutnSTH.Enabled = True
                Me.lblgutn.Enabled = True


            Case 2
                ' Industrial wood switches to the IL grade range and enables the industrial-wood
                ' group. Klammer, the follow-up grade and the ent/Mitte options are disabled.
                Me.ucbgutvIL.Show()
                Me.ucbgutbIL.Show()
                Me.ucbgutvSTH.Hide()
                Me.ucbgutbSTH.Hide()
                Me.lblKlamm.Enabled = False
                Me.cbKlamm.Enabled = False
                Me.grpIL.Enabled = True

                ' CInt throws if lblNbLb does not hold a number.
                If CInt(Me.lblNbLb.Text) = 2 Then 'Nadelholz
                    Me.grpDurchm.Enabled = True
                Else
                    Me.grpDurchm.Enabled = True
                End If
                Me.ucbRund.Enabled = True
                Me.lblRund.Enabled = True
                Me.lblent.Enabled = False
                Me.cbent.Enabled = False
                Me.lblMitte.Enabled = False
                Me.cbMitt.Enabled = False
                Me.lblverm.Enabled = True
                Me.cbverm.Enabled = True
                Me.lblabgelangt.Enabled = True
                Me.cbabgelangt.Enabled = True

                Me.lblges.Enabled = False
                Me.cbges.Enabled = False
                Me.lblabgelegt.Enabled = False
                Me.cbabgelegt.Enabled = False

                Me.ucbgutnSTH.Enabled = False
                Me.lblgutn.Enabled = False

            Case 3
                ' The energy-wood lot turns off nearly everything. Only ges and abgelegt stay
                ' usable, plus the diameter group for types other than 2.
                Me.ucbgutvIL.Show()
                Me.ucbgutbIL.Show()
                Me.ucbgutvSTH.Hide()
                Me.ucbgutbSTH.Hide()
                Me.lblKlamm.Enabled = False
                Me.cbKlamm.Enabled = False
                Me.grpIL.Enabled = False

                ' The diameter group is disabled when lblNbLb is 2, which the code labels as
                ' Nadelholz, and enabled otherwise. A non-numeric label throws here.
                If CInt(Me.lblNbLb.Text) = 2 Then 'Nadelholz
                    Me.grpDurchm.Enabled = False
                Else
                    Me.grpDurchm.Enabled = True
                End If
                Me.ucbRund.Enabled = False
                Me.lblRund.Enabled = False
                Me.lblent.Enabled = False
                Me.cbent.Enabled = False
                Me.lblMitte.Enabled = False
                Me.cbMitt.Enabled = False
                Me.lblverm.Enabled = False
                Me.cbverm.Enabled = False
                Me.lblabgelangt.Enabled = False
                Me.cbabgelangt.Enabled = False

                Me.lblges.Enabled = True
                Me.cbges.Enabled = True
                Me.lblabgelegt.Enabled = True
                Me.cbabgelegt.Enabled = True

                Me.ucbgutnSTH.Enabled = False
                Me.lblgutn.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Any value other than 1, not just 2, takes the mid-diameter branch.
    ''' </summary>
    Private Sub showlaeng(ByVal Bezgr As Integer)
        '###################################################################################
        ' steuert / simuliert die Ansteuerung des Eingabefensters: Bezgr:
        ' Bezgr=1 : Laengengruppen
        ' Bezgr=2 : MittenDurchmesser für IL ( min/max abgesetzt durch einen Bindestrich "-")
        '###################################################################################
        If Bezgr = 1 Then
            ' Length-group mode shows the length-addition combo and its minimum-cm field, and
            ' hides the overmeasure field.
            Me.ucbLaeZu.Show()
            Me.lblZmincm.Show()
            Me.uneLZugMincm.Show()
            Me.ucbeueberm.Hide()
        Else
            Me.ucbLaeZu.Hide()
            Me.lblZmincm.Hide()
            Me.uneLZugMincm.Hide()
            ' Mid-diameter mode shows the overmeasure field in place of the length-addition
            ' controls.
            Me.ucbeueberm.Show()
        End If

    End Sub

End Class
