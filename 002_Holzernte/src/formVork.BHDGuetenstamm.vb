' Supports the harvest pre-entry form with three jobs: it shows the chosen BHD range, it checks a
' single species entry, and it edits quality data per BHD. proofBHDsingle collects FEHLER and
' HINWEIS lines in the form field writestr. When the user confirms a default, it also changes
' input controls or the M1HiebID table. btnAnlegen_Click inserts stepped BHD rows into M2BHD.
' fillgut loads up to four quality sub-collective rows from M3GueteStamm into four fixed sets of
' controls. The IL grid handlers save through daM3GueteIL and share the form field cbadcell so
' that a percentage total above 100 blocks the edit.
Imports System.Data.OleDb                                ' für den Zugriff auf die DB 
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "BHD-Bearbeitung"
    ''' <summary>
    ''' Copies the BHDVon and BHDBis cells of the chosen BHD range into the two labels when the
    ''' dropdown closes. Each label falls back to "0" when its cell is Nothing.
    ''' </summary>
    Private Sub ucbBHDBer_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbBHDBer.AfterCloseUp
        ' With an empty list or no active row, both labels are reset to "0" so no range from an
        ' earlier selection stays visible.
        If ucbBHDBer.Rows.Count = 0 OrElse ucbBHDBer.ActiveRow Is Nothing Then
            lblBHDvon.Text = "0"
            lblBHDbis.Text = "0"
            Exit Sub
        End If
        If IsNothing(ucbBHDBer.ActiveRow.Cells("BHDVon").Value) Then
            lblBHDvon.Text = "0"
        Else
            lblBHDvon.Text = ucbBHDBer.ActiveRow.Cells("BHDVon").Value
        End If
        If IsNothing(ucbBHDBer.ActiveRow.Cells("BHDBis").Value) Then
            lblBHDbis.Text = "0"
        Else
            lblBHDbis.Text = ucbBHDBer.ActiveRow.Cells("BHDBis").Value
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when no FEHLER line was added and no exception occurred; HINWEIS lines
    ''' never change the result. It is not read-only: on user confirmation it sets the quantity and
    ''' unit controls, or it writes a 1 ha area to the database.
    ''' </summary>
    Private Function proofBHDsingle() As Boolean
        Dim okay As Boolean = True
        ' Resetting writestr here means the list holds only this run's messages, headed by the
        ' species text from lblBaumart.
        writestr = "Fehlerliste: Einzelbearbeitung-Baumart: " & vbCrLf & _
                   "      " & Me.lblBaumart.Text & vbCrLf & vbCrLf

        Try
            ' For ucbErh = 2, a missing or zero Hiebsfläche is only noted and does not fail the
            ' check.
            If CInt(ucbErh.Value) = 2 Then
                If IsNothing(nudHbsfl.Value) Or nudHbsfl.Value = 0 Then
                    writestr = writestr & "HINWEIS: Keine Angabe Hiebsfläche bei Stichprobe !" & vbCrLf
                End If
            End If
            ' For ucbErh = 3, ucbSchaetz must be chosen. With ucbSchaetz = 2, distribution width,
            ' BHD range and mean BHD must each be non-zero. Each gap adds its own FEHLER line, so
            ' one run lists all of them.
            If CInt(ucbErh.Value) = 3 Then
                If IsNothing(ucbSchaetz.Value) Or CInt(ucbSchaetz.Value) = 0 Then
                    writestr = writestr & "FEHLER: Bei Schätzung - Probestreifen oder Standardverteilung ? " & vbCrLf
                    okay = False
                Else
                    If CInt(ucbSchaetz.Value) = 2 Then
                        If IsNothing(ucbVertbreit.Value) Or CInt(ucbVertbreit.Value) = 0 Then
                            writestr = writestr & "FEHLER: Keine Angabe BHD-Verteilung ! " & vbCrLf
                            okay = False
                        End If
                        If ucbBHDBer.Value Is DBNull.Value OrElse CInt(ucbBHDBer.Value) = 0 Then
                            writestr = writestr & "FEHLER: Keine Angabe BHD-Bereich ! " & vbCrLf
                            okay = False
                        End If
                        If IsNothing(nudmBHD.Value) Or nudmBHD.Value = 0 Then
                            writestr = writestr & "FEHLER: Keine Angabe des mittl. BHD ! " & vbCrLf
                            okay = False
                        End If
                    End If
                End If
                ' Still under ucbErh = 3. A zero estimated quantity can be replaced by a model
                ' default: Yes sets quantity 1000 and unit 4, No only adds a note. Neither answer
                ' fails the check.
                If IsNothing(nudAushieb.Value) Or nudAushieb.Value = 0 Then
                    strmessage = "HINWEIS: Keine Geschätzte Menge! " & vbCrLf & "Modellberechnung auf Basis von 1000 Bäumen ?"
                    msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo)
                    If msgbres = MsgBoxResult.Yes Then
                        nudAushieb.Value = 1000
                        ucbEHAusH.Value = 4
                    Else
                        writestr = writestr & "HINWEIS: Keine Geschätzte Menge! " & vbCrLf
                    End If
                Else
                    ' A given quantity needs a unit. If the unit row's "ha" flag is set and the
                    ' area is 0, the user may accept 1 ha. That value is written at once to
                    ' M1HiebID for the current IDHieb and mirrored into nudHbsfl, so a repeated
                    ' check does not ask again.
                    If IsNothing(ucbEHAusH.Value) Or CInt(ucbEHAusH.Value) = 0 Then
                        writestr = writestr & "FEHLER: Aushiebeinheit fehlt ! " & vbCrLf
                        okay = False
                    Else
                        If CBool(ucbEHAusH.ActiveRow.Cells("ha").Value) And nudHbsfl.Value = 0 Then
                            strmessage = "HINWEIS: Geschätzter Aushieb pro ha aber keine Angabe der Hiebsfläche! " & vbCrLf & _
                                         "Modellberechnung auf Basis von 1 ha?"
                            msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo)
                            If msgbres = MsgBoxResult.Yes Then
                                ' The shared connection is opened only when closed, and it is left
                                ' open afterwards, as in every database step of this form part.
                                If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
                                ' OleDb binds "?" placeholders by position, so the order of the
                                ' added parameters matters, not their names.
                                strsql = "UPDATE M1HiebID SET Hiebsflaeche_ha = 1   WHERE IDHieb  = ?"
                                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                                clsDB.sqlCommand.Parameters.AddWithValue("@IDHieb", Me.ucbHiebID.Value)
                                clsDB.sqlCommand.ExecuteNonQuery()
                                nudHbsfl.Value = 1
                            End If
                        End If
                    End If

                End If
            End If
            ' A height type is required. Type 3 needs a mean height, and absent or 0 is a FEHLER.
            ' Heights above 50 or below 3 are only noted, e.g. 2.5 m passes with a HINWEIS. Type 2
            ' needs a height step instead.
            If IsNothing(ucbHoeheart.Value) Or CInt(ucbHoeheart.Value) = 0 Then
                writestr = writestr & "FEHLER: Keine Höhenart-Angabe " & vbCrLf
                okay = False
            Else
                If CInt(ucbHoeheart.Value) = 3 Then
                    If IsNothing(nudMHoehe.Value) Then
                        writestr = writestr & "FEHLER: keine mittl. Höhe eingegeben!  " & vbCrLf
                        okay = False
                    ElseIf nudMHoehe.Value = 0 Then

                        writestr = writestr & "FEHLER: mittl. Höhe = 0  " & vbCrLf
                        okay = False
                    Else
                        If nudMHoehe.Value > 50 Then
                            writestr = writestr & "HINWEIS: mittl. Höhe größer 50 m  " & vbCrLf
                        End If
                        If nudMHoehe.Value < 3 Then
                            writestr = writestr & "HINWEIS: mittl. Höhe kleiner 3 m  " & vbCrLf
                        End If
                    End If
                End If
                If CInt(ucbHoeheart.Value) = 2 Then
                    If IsNothing(ucbHoehest.Value) Or CInt(ucbHoehest.Value) = 0 Then
                        writestr = writestr & "FEHLER: Keine Höhenstufen-Angabe  " & vbCrLf
                        okay = False
                    End If
                End If
            End If
            ' Only Nothing is rejected here; unlike the other combos, a value of 0 passes this
            ' check.
            If IsNothing(ucbFormigkeit.Value) Then
                writestr = writestr & "FEHLER: Keine Formigkeitsstufen-Angabe !" & vbCrLf
                okay = False
            End If
            ' Shaft length checks run only when the active species row in ucbBA has "Krone" set. A
            ' zero length is only a note, but a unit is required. The upper limit depends on the
            ' unit row's "Proz" flag: 100 when it is a percentage, otherwise 20. So 25 fails as an
            ' absolute length but passes as a percent.
            If CBool(ucbBA.ActiveRow.Cells("Krone").Value) Then
                If IsNothing(nudSchaftl.Value) Or nudSchaftl.Value = 0 Then
                    writestr = writestr & "HINWEIS: mittl. astfreie Schaftlänge = 0 !" & vbCrLf
                End If
                If IsNothing(ucbEHSchaft.Value) Or CInt(ucbEHSchaft.Value) = 0 Then
                    writestr = writestr & "FEHLER: keine Einheit zur Schaftlänge angegeben !" & vbCrLf
                    okay = False
                Else
                    If CBool(ucbEHSchaft.ActiveRow.Cells("Proz").Value) And nudSchaftl.Value > 100 Then
                        writestr = writestr & "FEHLER: astfreie Schaftlänge > 100 Prozent!" & vbCrLf
                        okay = False
                    End If
                    If Not CBool(ucbEHSchaft.ActiveRow.Cells("Proz").Value) And nudSchaftl.Value > 20 Then
                        writestr = writestr & "FEHLER: astfreie Schaftlänge > 20 !" & vbCrLf
                        okay = False
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception is shown and turns the result to False. Messages appended before it
            ' stay in writestr.
            MsgBox(ex.Message)
            okay = False
        End Try
        Return okay
    End Function
#End Region


#Region "Güteansprache"
    ''' <summary>
    ''' Shows or hides the error text box rtbError on each click.
    ''' </summary>
    Private Sub btntoggleVork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntoggleVork.Click
        If rtbError.Visible Then
            rtbError.Hide()
        Else
            rtbError.Show()
        End If
    End Sub

#Region "Gütenstamm bearbeiten"

    ''' <summary>
    ''' Creates empty M2BHD rows, one per BHD step, for the current Hieb, species and collective.
    ''' Anzahl and AstfreieSL_m start at 0. A zero in any of the three inputs stops with a prompt
    ''' and moves focus to that field.
    ''' </summary>
    Private Sub btnAnlegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlegen.Click
        Dim i As Integer
        Try
            Cursor.Current = Cursors.WaitCursor
            If CInt(ucbeBHDvon.Value) = 0 Then
                MsgBox("Bitte geben Sie den BHDvon-Wert ein!")
                ucbeBHDvon.Select()
                Exit Sub
            End If
            If CInt(ucbeBHDbis.Value) = 0 Then
                MsgBox("Bitte geben Sie den BHDbis-Wert ein!")
                ucbeBHDbis.Select()
                Exit Sub
            End If
            If CInt(ucbeStufenbr.Value) = 0 Then
                MsgBox("Bitte geben Sie die Stufenbreite für die BHD-Anlage ein!")
                ucbeStufenbr.Select()
                Exit Sub
            End If
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' The loop includes the start value and stops once i passes the end value. For
            ' example, 20 to 30 with step 4 inserts 20, 24 and 28, and 30 is not reached.
            For i = ucbeBHDvon.Value To ucbeBHDbis.Value Step ucbeStufenbr.Value
                strsql = "INSERT INTO M2BHD ( IDHieb, IDBa, IDKollektiv, BHD_cmmR, AstfreieSL_m, Anzahl ) VALUES(?,?,?,?,0,0)"
                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                clsDB.sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
                clsDB.sqlCommand.Parameters.AddWithValue("@IDBa", ucbBA.Value)
                ' IDKollektiv comes from label text through CInt. Non-numeric text throws, and
                ' rows inserted before that remain in the table.
                clsDB.sqlCommand.Parameters.AddWithValue("@IDKollektiv", CInt(lblKollv.Text))
                clsDB.sqlCommand.Parameters.AddWithValue("@BHD", i)
                clsDB.sqlCommand.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally also runs after the Exit Sub branches above, so the table is reloaded and
            ' the cursor reset on every path.
            Me.dsvork.Tables("M2BHD").Clear()
            Me.daM2BHD.Fill(Me.dsvork, "M2BHD")
            Me.ugrBHDVert.Refresh()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the quality blocks for the activated row, then labels the length fields in percent
    ''' or metres. The choice follows the "Proz" cell of ucbGutLang, compared with -1, the value
    ''' CInt gives for True.
    ''' </summary>
    Private Sub ugrGute_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrGute.AfterRowActivate
        fillgut()
        ' Falling back to Rows(0) requires ucbGutLang to hold at least one row.
        If IsNothing(ucbGutLang.ActiveRow) Then ucbGutLang.ActiveRow = ucbGutLang.Rows(0)

        If CInt(ucbGutLang.ActiveRow.Cells("Proz").Value) = -1 Then
            Me.lbllang1.Text = "Länge (%) :"
            Me.lblLang2.Text = "Länge (%) :"
        Else
            Me.lbllang1.Text = "Länge (m) :"
            Me.lblLang2.Text = "Länge (m) :"
        End If
    End Sub

    ''' <summary>
    ''' First clears all four sub-collective blocks, each holding a share, three quality codes and
    ''' two lengths. If lblGBHDshow holds a BHD, it then reads the M3GueteStamm rows for the current
    ''' Hieb, species, collective and that BHD. The blocks are filled in IDGueteKoll order.
    ''' </summary>
    Private Sub fillgut()
        Try
            ' intBHD is reset first, so it stays 0 when the label is empty and the early exit
            ' below is taken.
            intBHD = 0
            ucbePr1.Value = 0
            ucbgut11.Text = Nothing
            ucbelang11.Value = 0
            ucbgut12.Text = Nothing
            ucbelang12.Value = 0
            ucbgut13.Text = Nothing

            ucbePr2.Value = 0
            ucbgut21.Text = Nothing
            ucbelang21.Value = 0
            ucbgut22.Text = Nothing
            ucbelang22.Value = 0
            ucbgut23.Text = Nothing

            ucbePr3.Value = 0
            ucbgut31.Text = Nothing
            ucbelang31.Value = 0
            ucbgut32.Text = Nothing
            ucbelang32.Value = 0
            ucbgut33.Text = Nothing

            ucbePr4.Value = 0
            ucbgut41.Text = Nothing
            ucbelang41.Value = 0
            ucbgut42.Text = Nothing
            ucbelang42.Value = 0
            ucbgut43.Text = Nothing

            If lblGBHDshow.Text = "" Then Exit Sub
            ' If the BHD editor is visible, it is swapped for the read-only label before loading.
            If uneBHD.Visible Then
                uneBHD.Hide()
                uneBHD.Enabled = False
                lblGBHDshow.Show()
            End If
            ' Convert.ToInt32 throws on non-numeric label text, which leaves the cleared blocks
            ' and shows the message from the Catch.
            intBHD = Convert.ToInt32(lblGBHDshow.Text)
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll, StammAnt_pz, GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3 " & _
                     "FROM M3GueteStamm WHERE ((IDHieb= ?) AND (IDBa= ?) AND (IDKollektiv = ?) AND (IDBHD= ?)) " & _
                     "ORDER BY IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll "
            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.sqlCommand.Parameters.AddWithValue("@IDHieb", Me.ucbHiebID.Value)
            clsDB.sqlCommand.Parameters.AddWithValue("@IDBa", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            clsDB.sqlCommand.Parameters.AddWithValue("@IDKollektiv", uneKollG.Value)
            clsDB.sqlCommand.Parameters.AddWithValue("@IDBHD", intBHD)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader
            ' Rows go to blocks 1 to 4 by their reading position, not by their IDGueteKoll value.
            ' Ordinals 5 to 10 are StammAnt_pz through GueteID3 in the SELECT order. Each row
            ' beyond the fourth shows a message and is otherwise ignored.
            If clsDB.reader.HasRows Then
                i = 0
                Do While clsDB.reader.Read
                    i = i + 1
                    Select Case i
                        Case 1
                            ucbePr1.Value = clsDB.reader.GetValue(5)
                            ucbgut11.Value = clsDB.reader.GetValue(6)
                            ucbelang11.Value = clsDB.reader.GetValue(7)
                            ucbgut12.Value = clsDB.reader.GetValue(8)
                            ucbelang12.Value = clsDB.reader.GetValue(9)
                            ucbgut13.Value = clsDB.reader.GetValue(10)
                        Case 2
                            ucbePr2.Value = clsDB.reader.GetValue(5)
                            ucbgut21.Value = clsDB.reader.GetValue(6)
                            ucbelang21.Value = clsDB.reader.GetValue(7)
                            ucbgut22.Value = clsDB.reader.GetValue(8)
                            ucbelang22.Value = clsDB.reader.GetValue(9)
                            ucbgut23.Value = clsDB.reader.GetValue(10)
                        Case 3
                            ucbePr3.Value = clsDB.reader.GetValue(5)
                            ucbgut31.Value = clsDB.reader.GetValue(6)
                            ucbelang31.Value = clsDB.reader.GetValue(7)
                            ucbgut32.Value = clsDB.reader.GetValue(8)
                            ucbelang32.Value = clsDB.reader.GetValue(9)
                            ucbgut33.Value = clsDB.reader.GetValue(10)
                        Case 4
                            ucbePr4.Value = clsDB.reader.GetValue(5)
                            ucbgut41.Value = clsDB.reader.GetValue(6)
                            ucbelang41.Value = clsDB.reader.GetValue(7)
                            ucbgut42.Value = clsDB.reader.GetValue(8)
                            ucbelang42.Value = clsDB.reader.GetValue(9)
                            ucbgut43.Value = clsDB.reader.GetValue(10)
                        Case Else
                            MsgBox("Es kann nur vier Teilkollektive geben!")
                    End Select
                Loop
            End If
            ' The reader is closed before any further command uses the shared connection. The
            ' Catch closes it as well if it is still open.
            clsDB.reader.Close()
        Catch ex As Exception
            If clsDB.reader IsNot Nothing AndAlso Not clsDB.reader.IsClosed Then clsDB.reader.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Immission-Laubholz bearbeiten"
    ''' <summary>
    ''' Saves deletions from the IL grid through the adapter, then activates the first remaining
    ''' row. On failure, RejectChanges reverts every unsaved change of M3GueteIL, not only this
    ''' deletion.
    ''' </summary>
    Private Sub ugrGutIL_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrGutIL.AfterRowsDeleted
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            daM3GueteIL.Update(dsvork.Tables("M3GueteIL"))
            If ugrGutIL.Rows.Count > 0 Then ugrGutIL.ActiveRow = ugrGutIL.Rows(0)
        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M3GueteIL").RejectChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited row right away, then re-sorts band 0 so the row moves to its sorted place.
    ''' </summary>
    Private Sub ugrGutIL_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrGutIL.AfterRowUpdate
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            daM3GueteIL.Update(dsvork.Tables("M3GueteIL"))
            ugrGutIL.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M3GueteIL").RejectChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Sums the displayed StammAnt_pz text of all IL rows, e.g. 60 and 50 give 110. Above 100 it
    ''' stores the active row's percent cell in cbadcell, warns and re-enters edit mode. cbadcell
    ''' stays set until BeforeRowUpdate clears it, and while set the key and mouse handlers keep
    ''' pulling focus back to that cell.
    ''' </summary>
    Private Sub proofIL()
        cbadcell = Nothing
        intsum = 0
        For i = 0 To ugrGutIL.Rows.Count - 1
            intsum = intsum + CInt(ugrGutIL.Rows(i).Cells("StammAnt_pz").Text)
        Next
        If intsum > 100 Then
            cbadcell = ugrGutIL.ActiveRow.Cells("StammAnt_pz")
            strmessage = "Die Summe der IL-Prozente ist größer als 100 % !"
            msgbres = MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
            ugrGutIL.PerformAction(UltraGridAction.EnterEditMode)
        End If
    End Sub

    ''' <summary>
    ''' Fills the key columns of a new IL row from the current Hieb, species and collective. The
    ''' quality is taken from ucbgutQual or 0 when none is chosen, and IDHerkunft is always 0.
    ''' </summary>
    Private Sub ugrGutIL_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrGutIL.AfterRowInsert
        Try
            e.Row.Cells("IDHieb").Value = Me.ucbHiebID.Value
            e.Row.Cells("IDBa").Value = ucbGutBA.ActiveRow.Cells("IDBa").Value
            e.Row.Cells("IDKollektiv").Value = Me.uneKollG.Value
            If IsNothing(ucbgutQual.Value) Then
                e.Row.Cells("IDGQual").Value = 0
            Else
                e.Row.Cells("IDGQual").Value = ucbgutQual.Value
            End If
            e.Row.Cells("IDHerkunft").Value = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the total check only when the percent cell is the active cell. A failed check cancels
    ''' the cell update and keeps the user editing.
    ''' </summary>
    Private Sub ugrGutIL_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles ugrGutIL.BeforeCellUpdate
        If ugrGutIL.ActiveRow.Cells("StammAnt_pz").IsActiveCell Then
            proofIL()
            If Not cbadcell Is Nothing Then
                e.Cancel = True
                ugrGutIL.PerformAction(UltraGridAction.EnterEditMode, True, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancels one row commit after a failed total, then clears the flag so the next commit attempt
    ''' is checked afresh.
    ''' </summary>
    Private Sub ugrGutIL_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ugrGutIL.BeforeRowUpdate
        If Not cbadcell Is Nothing Then
            e.Cancel = True
            cbadcell = Nothing
        End If

    End Sub

    ''' <summary>
    ''' While a bad cell is pending, the key is marked handled and focus returns to that cell in
    ''' edit mode.
    ''' </summary>
    Private Sub ugrGutIL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugrGutIL.KeyUp
        If cbadcell Is Nothing Then
        Else
            e.Handled = True
            ugrGutIL.ActiveCell = cbadcell
            ugrGutIL.PerformAction(UltraGridAction.EnterEditMode, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Same as for keys: a mouse click cannot move the user away from a pending bad cell.
    ''' </summary>
    Private Sub ugrGutIL_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ugrGutIL.MouseUp
        If cbadcell Is Nothing Then
        Else
            ugrGutIL.ActiveCell = cbadcell
            ugrGutIL.PerformAction(UltraGridAction.EnterEditMode, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Switches the quality tab to selection mode. ugrGute and the work, copy, Excel and print
    ''' buttons are enabled, while the edit groups, IL grid and save are disabled. workgut sets the
    ''' opposite states.
    ''' </summary>
    Private Sub choosegut()
        ucbGutBA.Enabled = False
        ucbgutQual.Enabled = False
        ugrGute.Enabled = True
        grpAushaltung.Enabled = False
        ugrGutIL.Enabled = False
        grpTeilkoll.Enabled = False
        btnSavetbpgvorkgut.Enabled = False
        btnworktbpgVorkGut.Enabled = True
        btnchoosetbpgvorkgut.Enabled = False
        btncopyGuttbpgVork.Enabled = True
        btnExceltbpgvorkgut.Enabled = True
        btnPrinttbpgvorkgut.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches to edit mode. The crown field is enabled with a default of 100 only when the
    ''' species row's "Krone" value is non-zero; otherwise it is disabled and set to 0. Every call
    ''' overwrites ucbeKroneNz.
    ''' </summary>
    Private Sub workgut()
        ugrGute.Enabled = False
        If CInt(ucbGutBA.ActiveRow.Cells("Krone").Value) = 0 Then
            lblKroneNz.Enabled = False
            ucbeKroneNz.Enabled = False
            ucbeKroneNz.Value = 0
        Else
            lblKroneNz.Enabled = True
            ucbeKroneNz.Enabled = True
            ucbeKroneNz.Value = 100
        End If
        grpAushaltung.Enabled = True
        ugrGutIL.Enabled = True
        grpTeilkoll.Enabled = True
        btnSavetbpgvorkgut.Enabled = True
        btnworktbpgVorkGut.Enabled = False
        btnchoosetbpgvorkgut.Enabled = True
        btncopyGuttbpgVork.Enabled = False
        btnExceltbpgvorkgut.Enabled = False
        btnPrinttbpgvorkgut.Enabled = False
    End Sub
#End Region

#End Region

End Class
