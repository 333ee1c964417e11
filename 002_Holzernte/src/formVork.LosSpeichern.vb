' Saves, creates and deletes lot rows (table M4Los) for the selected cut, and loads the
' quality-class list for the active lot. The new-lot button switches the form into insert mode
' through blnnewsorti and blnedit and locks the grid and the other buttons. The save handler then
' validates the form, copies every control into one DataRow and writes it through daSorti, and a
' successful insert restores the locked controls. Delete sends its own DELETE command and reloads
' the table from the database. Each handler that completes calls setEinKZ with the cut ID and 3.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run first, then the optional content check, then the row is chosen, filled from
    ''' the controls and written to the database; a failed validation leaves both the table and the
    ''' database untouched.
    ''' </summary>
    Private Sub btnSavetbpgvorLos_Click(sender As Object, e As EventArgs) Handles btnSavetbpgvorLos.Click

        Try

            Cursor.Current = Cursors.WaitCursor

            ' Check
            If lblKollNr.Text = "" Or IsNothing(lblKollNr.Text) Then
                MsgBox("Bitte wählen Sie über die Baumartenliste," & Chr(13) & Chr(10) & " ein Baumarten-Kollektiv aus!")
                ' Exit Sub inside the Try still runs the Finally block, so the cursor is reset and
                ' blnedit is cleared on every early exit too.
                Exit Sub
            End If
            ' Lot number "0" counts as not chosen; focus goes to ucbeLos, the lot editor that is
            ' visible while a new lot is being entered.
            If lbllosNr.Text = "0" Or IsNothing(lbllosNr.Text) Then
                MsgBox("Bitte wählen Sie eine LosNummer > 0 aus !")
                ucbeLos.Focus()
                Exit Sub
            End If
            ' A sort is required because later code reads CInt(ucbHKSSort.Value) and the
            ' ZugBezGrID cell of the combo's active row.
            If ucbHKSSort.Value Is Nothing OrElse ucbHKSSort.Value Is DBNull.Value Then
                MsgBox("Bitte wählen Sie eine HKS-Sorte aus!")
                Exit Sub
            End If

            ' Inhalt prüfen
            If blnproofsingle = True Then
                ' proofLossingle fills writestr with its messages; False blocks saving and shows
                ' them in rtbError, while True with "HINWEIS" text saves anyway and shows the
                ' notes with a remark that the data was saved.
                If proofLossingle() = False Then
                    rtbError.Show()
                    rtbError.Text = writestr
                    ucbHKSSort.Focus()
                    Exit Sub
                Else
                    If writestr.Contains("HINWEIS") Then
                        writestr = writestr & Chr(13) & Chr(10) & "Speicherung wurde durchgeführt!" & Chr(13) & Chr(10) & "Sie können trotz der Hinweise weiterarbeiten!"
                        rtbError.Show()
                        rtbError.Text = writestr
                    Else
                        rtbError.Text = ""
                        rtbError.Hide()
                    End If
                End If
            End If

            ' In insert mode the row comes from NewRow and stays detached until all columns are
            ' set. Otherwise it is looked up by the table's primary key, given in the order cut,
            ' tree species, collective, lot.
            If blnnewsorti = True Then
                rowsorti = dsvork.Tables("M4Los").NewRow
            Else
                rowsorti = dsvork.Tables("M4Los").Rows.Find(New Object() {ucbHiebID.Value, ucbBaLos.Value, lblKollNr.Text, lbllosNr.Text})
            End If

            ' sonst
            If rowsorti Is Nothing Then
                ' NewRow never returns Nothing, so this message can only appear when editing and
                ' no row matches the four key values.
                MsgBox("Keine Zeile für Update gefunden!")
                Exit Sub
            End If

            ' The key columns are written in both modes: a new row gets its key here, and an
            ' existing row is rewritten with the same values that found it.
            rowsorti.Item("IDHieb") = ucbHiebID.Value
            If IsNothing(ucbBaLos.Value) Then
                rowsorti.Item("IDBa") = DBNull.Value
            Else
                rowsorti.Item("IDBa") = ucbBaLos.Value
            End If
            rowsorti.Item("IDKollektiv") = lblKollNr.Text
            rowsorti.Item("IDLosNr") = lbllosNr.Text
            rowsorti.Item("Prioritaet") = ucbePrio.Value
            rowsorti.Item("Sortiment") = txtSorti.Text

            ' ZugBezGrID is not a form field of its own; it is copied from the row currently
            ' selected in the HKS sort combo.
            If IsNothing(ucbHKSSort.Value) Then
                rowsorti.Item("HKSSorteID") = DBNull.Value
                rowsorti.Item("ZugBezgrID") = DBNull.Value
            Else
                rowsorti.Item("HKSSorteID") = ucbHKSSort.Value
                rowsorti.Item("ZugBezGrID") = ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value
            End If

            ' Sort 1 takes its quality range and next-section quality from the STH combos. Every
            ' other sort uses the IL combos and leaves NaechstAbschnittGute as it was, which keeps
            ' the stored value on an existing row.
            If CInt(ucbHKSSort.Value) = 1 Then
                'ucbgutvSTH, ucbgutbSTH, ucbgutnSTH,
                If IsNothing(ucbgutvSTH.Value) Then
                    rowsorti.Item("GueteVonID") = DBNull.Value
                Else
                    rowsorti.Item("GueteVonID") = ucbgutvSTH.Value
                End If
                If IsNothing(ucbgutbSTH.Value) Then
                    rowsorti.Item("GueteBisID") = DBNull.Value
                Else
                    rowsorti.Item("GueteBisID") = ucbgutbSTH.Value
                End If
                If IsNothing(ucbgutnSTH.Value) Then
                    rowsorti.Item("NaechstAbschnittGute") = DBNull.Value
                Else
                    rowsorti.Item("NaechstAbschnittGute") = ucbgutnSTH.Value
                End If
            Else
                'ucbgutvIL, ucbgutbIL
                If IsNothing(ucbgutvIL.Value) Then
                    rowsorti.Item("GueteVonID") = DBNull.Value
                Else
                    rowsorti.Item("GueteVonID") = ucbgutvIL.Value
                End If
                If IsNothing(ucbgutbIL.Value) Then
                    rowsorti.Item("GueteBisID") = DBNull.Value
                Else
                    rowsorti.Item("GueteBisID") = ucbgutbIL.Value
                End If
            End If

            ' EnergieholzLos is written only when the database-version flag is set. Like every
            ' checkbox here it is stored as intTrue or intFalse through the shared intchecked
            ' variable, not as a Boolean.
            If clsGlobal.flagDBVersion82andHigher Then
                If cbxEnergieholzLos.Checked = True Then
                    intchecked = intTrue
                Else
                    intchecked = intFalse
                End If
                rowsorti.Item("EnergieholzLos") = intchecked
            End If
            If cbKlamm.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Klammerstamm") = intchecked
            If cbB.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Baumfallende") = intchecked
            If cbK.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("KranBaum") = intchecked
            If cbW.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("KranWipfel") = intchecked


            If IsNothing(ucbeLMin.Value) Then
                rowsorti.Item("LaengeMin_m") = DBNull.Value
            Else
                rowsorti.Item("LaengeMin_m") = ucbeLMin.Value
            End If
            If IsNothing(ucbeLMax.Value) Then
                rowsorti.Item("LaengeMax_m") = DBNull.Value
            Else
                rowsorti.Item("LaengeMax_m") = ucbeLMax.Value
            End If

            ' A ZugBezGrID of 2 takes the allowance from ucbeueberm, any other value from
            ' ucbLaeZu. Both go into ZugabeWert, and the unit is always taken from lblEH.
            If ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value = 2 Then
                If IsNothing(ucbeueberm.Value) Then
                    rowsorti.Item("ZugabeWert") = DBNull.Value
                Else
                    rowsorti.Item("ZugabeWert") = ucbeueberm.Value
                End If
            Else
                If IsNothing(ucbLaeZu.Value) Then
                    rowsorti.Item("ZugabeWert") = DBNull.Value
                Else
                    rowsorti.Item("ZugabeWert") = ucbLaeZu.Value
                End If
            End If
            rowsorti.Item("ZugabeEinheit") = lblEH.Text

            If IsNothing(uneLZugMincm.Value) Then
                rowsorti.Item("ZugabeMin_cm") = DBNull.Value
            Else
                rowsorti.Item("ZugabeMin_cm") = uneLZugMincm.Value
            End If

            ' An empty rounding length is stored as 0, not DBNull. Otherwise the combo text is
            ' assigned and converted by the column's data type.
            If String.IsNullOrEmpty(ucbRund.Text) Then
                rowsorti.Item("LaengeRund_m") = 0
            Else
                rowsorti.Item("LaengeRund_m") = ucbRund.Text
            End If

            ' Without a chosen quantity unit the row gets unit ID 1.
            If IsNothing(ucbEHBegr.Value) Then
                rowsorti.Item("EinheitMengeID") = 1
            Else
                rowsorti.Item("EinheitMengeID") = ucbEHBegr.Value
            End If
            If IsNothing(ucbeBHDmin.Value) Then
                rowsorti.Item("BHDMin_cm") = DBNull.Value
            Else
                rowsorti.Item("BHDMin_cm") = ucbeBHDmin.Value
            End If
            If IsNothing(ucbeBHDmax.Value) Then
                rowsorti.Item("BHDMax_cm") = DBNull.Value
            Else
                rowsorti.Item("BHDMax_cm") = ucbeBHDmax.Value
            End If
            If cbRind.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("DmDzmRind") = intchecked
            ' The same checkbox also relabels the diameter group, so the caption shows whether
            ' diameters are with bark (m.R.) or without (o.R.).
            If cbRind.Checked = True Then
                grpDurchm.Text = "Durchmesser (cm m.R.)"
            Else
                grpDurchm.Text = "Durchmesser (cm o.R.)"
            End If

            If IsNothing(ucbeFussmin.Value) Then
                rowsorti.Item("DfMin_cm") = DBNull.Value
            Else
                rowsorti.Item("DfMin_cm") = ucbeFussmin.Value
            End If
            If IsNothing(ucbeFussmax.Value) Then
                rowsorti.Item("DfMax_cm") = DBNull.Value
            Else
                rowsorti.Item("DfMax_cm") = ucbeFussmax.Value
            End If

            If IsNothing(ucbeMittmin.Value) Then
                rowsorti.Item("DmMin_cm") = DBNull.Value
            Else
                rowsorti.Item("DmMin_cm") = ucbeMittmin.Value
            End If
            If IsNothing(ucbeMittmax.Value) Then
                rowsorti.Item("DmMax_cm") = DBNull.Value
            Else
                rowsorti.Item("DmMax_cm") = ucbeMittmax.Value
            End If

            If IsNothing(ucbeZopfmin.Value) Then
                rowsorti.Item("DzMin_cm") = DBNull.Value
            Else
                rowsorti.Item("DzMin_cm") = ucbeZopfmin.Value
            End If
            If IsNothing(ucbeZopfmax.Value) Then
                rowsorti.Item("DzMax_cm") = DBNull.Value
            Else
                rowsorti.Item("DzMax_cm") = ucbeZopfmax.Value
            End If

            If cbent.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Entrindet") = intchecked

            If cbMitt.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Mittenring") = intchecked

            If cbverm.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Vermessen") = intchecked

            If cbabgelangt.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Abgelaengt") = intchecked

            If cbges.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Gesetzt") = intchecked

            If cbabgelegt.Checked = True Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            rowsorti.Item("Abgelegt") = intchecked

            If IsNothing(ucbeVolmin.Value) Then
                rowsorti.Item("MengeMin") = DBNull.Value
            Else
                rowsorti.Item("MengeMin") = ucbeVolmin.Value
            End If
            If IsNothing(ucbeVolmax.Value) Then
                rowsorti.Item("MengeMax") = DBNull.Value
            Else
                rowsorti.Item("MengeMax") = ucbeVolmax.Value
            End If

            If blnnewsorti = True Then
                'insert
                dsvork.Tables("M4Los").Rows.Add(rowsorti)
            End If
            ' By this point a new row has been added to the table, but only after every column was
            ' filled, so an exception while filling never leaves a half-filled row in M4Los.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' Update sends the pending insert or update to the database. If it throws, the Catch
            ' calls RejectChanges, which removes an added row or restores the edited values.
            daSorti.Update(dsvork, "M4Los")
            dsvork.Tables("M4Los").AcceptChanges()
            ' A successful insert ends insert mode: the grid and buttons are unlocked, the tree
            ' species is fixed, and the lot editor is swapped back for the lot label.
            If blnnewsorti = True Then
                blnnewsorti = False
                ugrLose.Enabled = True
                btnNewtbpgvorLos.Enabled = True
                btnDeltbpgvorLos.Enabled = True
                btnSaveLosvorgabe.Enabled = True

                ucbBaLos.Enabled = False
                ucbeLos.Hide()
                lbllosNr.Show()

                ' active row positionieren
                If ugrLose.Rows.Count > 1 Then
                    ' Only when the grid holds more than one row is the last row activated and
                    ' expanded. The band's sort is then refreshed so the rows appear in sorted
                    ' order.
                    rowakt = ugrLose.Rows(ugrLose.Rows.Count - 1)
                    ugrLose.ActiveRow = rowakt
                    ugrLose.ActiveRow.RefreshSortPosition()
                    rowakt.Expanded = True
                End If
                ugrLose.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)


            End If
            setEinKZ(CInt(ucbHiebID.Value), 3) ' ok

        Catch ex As Exception
            ' Only the message is shown; the RejectChanges on the next line drops every pending
            ' change in M4Los, not just this row.
            MsgBox(ex.Message)
            dsvork.Tables("M4Los").RejectChanges()
        Finally
            Cursor.Current = Cursors.Default
            blnedit = False
        End Try
    End Sub

    ''' <summary>
    ''' Enters insert mode: clearsorti empties the entry fields, and the grid is disabled so the
    ''' active row cannot change. New, delete and Losvorgabe-save stay off until the save handler
    ''' completes an insert.
    ''' </summary>
    Private Sub btnNewtbpgvorLos_Click(sender As Object, e As EventArgs) Handles btnNewtbpgvorLos.Click
        ucbBaLos.Enabled = True
        btnSaveLosvorgabe.Enabled = False
        ugrLose.Enabled = False
        clearsorti()
        blnnewsorti = True
        blnedit = True
        btnNewtbpgvorLos.Enabled = False
        btnDeltbpgvorLos.Enabled = False
        setEinKZ(CInt(ucbHiebID.Value), 3) 'ok
    End Sub

    Private Sub btnDeltbpgvorLos_Click(sender As Object, e As EventArgs) Handles btnDeltbpgvorLos.Click

        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' OleDb binds the ? placeholders by position and ignores parameter names, so the
            ' AddWithValue calls must stay in this exact order.
            strsql = strDelete & " FROM M4Los WHERE ((IDHieb = ?) AND (IDBa = ?) AND (IDKollektiv = ?) AND  (IDLosNr = ?))"
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            sqlCommand.Parameters.AddWithValue("@IDBa", ucbBaLos.Value)
            ' The collective and lot numbers are converted from label text; a non-numeric label
            ' throws here and goes to the message box before anything is deleted.
            sqlCommand.Parameters.AddWithValue("@IDKollektiv", CInt(lblKollNr.Text))
            sqlCommand.Parameters.AddWithValue("@IDLosNr", CInt(lbllosNr.Text))
            sqlCommand.ExecuteNonQuery()

            ' Instead of removing the row locally, the whole table is cleared and refilled, so the
            ' grid shows what the database now holds.
            dsvork.Tables("M4Los").Clear()
            daSorti.Fill(dsvork, "M4Los")
            ugrLose.Refresh()

            ' ind wieviel los vorhanden sind
            If ugrLose.Rows.Count > 0 Then
                ' After the reload the first remaining lot becomes active and its values are
                ' loaded into the form; with no lots left the fields are emptied.
                ugrLose.ActiveRow = ugrLose.Rows(0)
                fillsorti()
            Else
                clearsorti()
            End If
            setEinKZ(CInt(ucbHiebID.Value), 3) ' ok

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            blnedit = False
        End Try

    End Sub

    '' Hilfsroutine zur DataGridcolumncollectionGuete, hier als Def1Gueteklassen !!
    Private Sub losguete()
        ' The previous adapter is disposed and the table emptied first, so the refill does not add
        ' to rows from an earlier lot.
        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            If dsvork.Tables.Contains("Def1GueteAlle") Then
                dsvork.Tables("Def1GueteAlle").Clear()
                daucbGut.Dispose()
            End If
            Dim gueteParams As New List(Of Object)
            ' IDGuete -1 is always included. The lower bound comes from the active grid row's
            ' GuetevonID, and the Bemerkung column is whichever column strSprache names.
            strsql = " SELECT IDGuete, Guete, IDHKSSO, BHDmin_cmmR AS minBHD, Standard AS Def, " & strSprache & " AS Bemerkung" _
                & " FROM Def1Gueteklassen WHERE (IDGuete = -1) OR (IDGuete >= ?"
            gueteParams.Add(CInt(ugrLose.ActiveRow.Cells("GuetevonID").Value))
            ' The upper bound is added only when GueteBisID is set and above 0. Example: from 2 to
            ' 4 gives (IDGuete = -1) OR (IDGuete >= 2 AND IDGuete <= 4), while a GueteBisID of 0
            ' or DBNull gives (IDGuete = -1) OR (IDGuete >= 2).
            If ugrLose.ActiveRow.Cells("GueteBisID").Value IsNot DBNull.Value AndAlso CInt(ugrLose.ActiveRow.Cells("GueteBisID").Value) > 0 Then
                strsql = strsql & " AND IDGuete <= ?"
                gueteParams.Add(CInt(ugrLose.ActiveRow.Cells("GueteBisID").Value))
            End If
            strsql = strsql & ") ORDER BY IDGuete "
            daucbGut = New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            ' The values were collected in the same order as their ? placeholders were appended,
            ' which positional OleDb binding needs.
            For Each gueteParam As Object In gueteParams
                daucbGut.SelectCommand.Parameters.AddWithValue("?", gueteParam)
            Next
            dcbGut = New OleDb.OleDbCommandBuilder(daucbGut)
            daucbGut.Fill(dsvork, "Def1GueteAlle")
            ' The dropdown stores IDGuete as its value and shows the Guete text.
            uddallguete.DataSource = dsvork.Tables("Def1GueteAlle")
            uddallguete.ValueMember = "IDGuete"
            uddallguete.DisplayMember = "Guete"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
