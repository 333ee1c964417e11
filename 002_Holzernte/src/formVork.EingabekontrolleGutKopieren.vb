' Event handlers for the harvest-planning form: they check numeric input when fields lose focus,
' switch labels and controls to match the chosen values, replace a harvest's grades with the
' default grades, show or hide a lot-priority grid, delete a harvest, and track the edit state and
' current tab. The handlers share form-level fields such as strsql, sqlCommand, reader,
' strmessage, msgbres and blnedit instead of local variables, so each one overwrites what the
' previous handler left there. Most database work takes the harvest id from ucbHiebID.Value.
' blnedit is set to True when the user enters an edit group box and set back to False after a
' grade copy or a harvest delete.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Controls"

#Region "Text-Box"
    ''' <summary>
    ''' Every Leave handler in this region follows the same pattern: if the text is not numeric,
    ''' show a message and move focus back into the field. The text itself is not changed, so the
    ''' user stays in the field until the entry is numeric.
    ''' </summary>
    Private Sub ucbelang42_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbelang42.Leave
        ' IsNumeric returns False for empty text, so clearing the field also triggers the message.
        If IsNumeric(ucbelang42.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang42.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Besides the numeric check, this handler keeps the grade control ucbgutnSTH and its label in
    ''' step with the maximum length and the HKS sort.
    ''' </summary>
    Private Sub ucbeLMax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeLMax.Leave
        If IsNumeric(ucbeLMax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeLMax.Focus()
        End If
        ' An empty combo reports Nothing as its value, so it is set to 0 to give later code a
        ' number. This runs even after the message above has been shown.
        If ucbeLMax.Value Is Nothing Then
            ucbeLMax.Value = 0
        End If
        ' The grade control is enabled only when the text is numeric, the maximum length is
        ' strictly greater than 8 and ucbHKSSort is 1. For example, 10 with sort 1 enables it,
        ' while 8 with sort 1, or 10 with sort 2, disables it.
        If IsNumeric(ucbeLMax.Text) AndAlso CSng(ucbeLMax.Value) > 8 And CInt(ucbHKSSort.Value) = 1 Then
            ucbgutnSTH.Enabled = True
            lblgutn.Enabled = True
        Else
            ucbgutnSTH.Enabled = False
            lblgutn.Enabled = False
        End If
    End Sub
    Private Sub ucbeLMin_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeLMin.Leave
        If IsNumeric(ucbeLMin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeLMin.Focus()
        End If
    End Sub
    Private Sub ucbeLos_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeLos.Leave
        If IsNumeric(ucbeLos.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeLos.Focus()
        End If
    End Sub
    Private Sub ucbeMittmax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeMittmax.Leave
        If IsNumeric(ucbeMittmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeMittmax.Focus()
        End If
    End Sub
    Private Sub ucbeMittmin_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeMittmin.Leave
        If IsNumeric(ucbeMittmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeMittmin.Focus()
        End If
    End Sub
    Private Sub ucbePr1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbePr1.Leave
        If IsNumeric(ucbePr1.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr1.Focus()
        End If
    End Sub
    Private Sub ucbePr2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbePr2.Leave
        If IsNumeric(ucbePr2.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr2.Focus()
        End If
    End Sub
    Private Sub ucbePr3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbePr3.Leave
        If IsNumeric(ucbePr3.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr3.Focus()
        End If
    End Sub
    Private Sub ucbePr4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbePr4.Leave
        If IsNumeric(ucbePr4.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr4.Focus()
        End If
    End Sub
    Private Sub ucbeStLang_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeStLang.Leave
        If IsNumeric(ucbeStLang.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeStLang.Focus()
        End If
    End Sub
    Private Sub ucbeStpr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeStpr.Leave
        If IsNumeric(ucbeStpr.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeStpr.Focus()
        End If
    End Sub
    Private Sub ucbeTransl_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeTransl.Leave
        If IsNumeric(ucbeTransl.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeTransl.Focus()
        End If
    End Sub
    Private Sub ucbeueberm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeueberm.Leave
        If IsNumeric(ucbeueberm.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeueberm.Focus()
        End If
    End Sub
    Private Sub ucbeVolmax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeVolmax.Leave
        If IsNumeric(ucbeVolmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeVolmax.Focus()
        End If
    End Sub
    Private Sub ucbeVolmin_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeVolmin.Leave
        If IsNumeric(ucbeVolmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeVolmin.Focus()
        End If
    End Sub
    Private Sub ucbexlang_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbexlang.Leave
        If IsNumeric(ucbexlang.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbexlang.Focus()
        End If
    End Sub
    Private Sub ucbeZopfmax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeZopfmax.Leave
        If IsNumeric(ucbeZopfmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeZopfmax.Focus()
        End If
    End Sub
    Private Sub ucbeZopfmin_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbeZopfmin.Leave
        If IsNumeric(ucbeZopfmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeZopfmin.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Picks the length unit for both length labels from the Proz cell of the grade-length row that
    ''' was chosen.
    ''' </summary>
    Private Sub ucbGutLang_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbGutLang.AfterCloseUp
        ' If the dropdown closes with no row selected, the first row is made active, so the Proz
        ' lookup below always has a row to read.
        If IsNothing(ucbGutLang.ActiveRow) = True Then
            ucbGutLang.ActiveRow = ucbGutLang.Rows(0)
        End If

        ' A Proz value of -1 switches both labels to percent, and any other value shows metres.
        If CInt(ucbGutLang.ActiveRow.Cells("Proz").Value) = -1 Then
            lbllang1.Text = "Länge (%) :"
            lblLang2.Text = "Länge (%) :"
        Else
            lbllang1.Text = "Länge (m) :"
            lblLang2.Text = "Länge (m) :"
        End If
    End Sub
    ''' <summary>
    ''' Replaces the grades of the selected harvest with the defaults for each species and
    ''' collective in M2BaKollInfo. The deletes and the copy run in one transaction on DBConnection2,
    ''' so an exception part way through leaves the old grades in place.
    ''' </summary>
    Private Sub btncopyGuttbpgVork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopyGuttbpgVork.Click
        ' These are declared once outside the loop and reset to 0 for each species and collective,
        ' so one with no M2BHD rows gets bounds of 0.
        Dim intmin As Integer, intmax As Integer
        ' reader2 and trans start as Nothing so the Finally block can tell whether they were ever
        ' opened or begun.
        Dim reader2 As OleDb.OleDbDataReader = Nothing
        Dim trans As OleDb.OleDbTransaction = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor

            ' The OK/Cancel prompt guards the destructive delete. On Cancel, no database work is
            ' done, but the grid reload after the If still runs.
            strmessage = "Mit dieser Aktion werden alle bisher eingegebenen Güten zum Hieb gelöscht und " & vbNewLine & _
                          "die Standard-Vorgabe-Güten zu den entsprechenden Baumarten kopiert !"
            msgbres = MsgBox(strmessage, MsgBoxStyle.OkCancel, "Achtung")

            If msgbres = MsgBoxResult.Ok Then

                If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
                If DBConnection2.State = ConnectionState.Closed Then DBConnection2.Open()
                ' Only DBConnection2 takes part in the transaction. The list of species and
                ' collectives is read over DBConnection1, outside it.
                trans = DBConnection2.BeginTransaction()

                '### M3GueteBHD Values für definierte BAs löschen
                strsql = strDelete & " FROM M3GueteBHD" & _
                         "  WHERE (IDHieb = ?)"
                ' All three grade tables are cleared for the whole harvest, across every species,
                ' before any defaults are copied.
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                sqlCommand.Parameters.AddWithValue("?", CInt(ucbHiebID.Value))
                sqlCommand.ExecuteNonQuery()

                '### M3GueteIL Values für definierte BAs löschen
                strsql = strDelete & " FROM M3GueteIL " & _
                         " WHERE (IDHieb = ?)"
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                sqlCommand.Parameters.AddWithValue("?", CInt(ucbHiebID.Value))
                sqlCommand.ExecuteNonQuery()

                strsql = strDelete & " FROM M3GueteStamm " & _
                         " WHERE (IDHieb = ?)"
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                sqlCommand.Parameters.AddWithValue("?", CInt(ucbHiebID.Value))
                sqlCommand.ExecuteNonQuery()

                '###  Standard-Güten zu den vorhandenen Baumarten kopieren
                strsql = "SELECT IDHieb, IDBa, IDKollektiv FROM M2BaKollInfo  " & _
                         " WHERE (IDHieb= ?) "
                ' The outer reader runs on DBConnection1 and stays open for the whole loop, apart
                ' from the commands that run on DBConnection2 inside it.
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("?", CInt(ucbHiebID.Value))
                reader = sqlCommand.ExecuteReader()
                ' With no M2BaKollInfo rows for the harvest, the deletes above are still
                ' committed, so the harvest ends up with no grades at all.
                If reader.HasRows = True Then
                    While reader.Read
                        inthieb = CInt(reader.GetValue(0))
                        intBA = CInt(reader.GetValue(1))
                        intKoll = CInt(reader.GetValue(2))
                        ' intKrNutzPr is reset together with the bounds, so a crown value from the
                        ' previous species cannot carry over.
                        intmin = 0 : intmax = 0 : intKrNutzPr = 0

                        '###  kleinster vorkommender BHD -Wert
                        strsql = "SELECT IDHieb, IDBa, IDKollektiv, Min(BHD_cmmR) AS Erster " & _
                                 " FROM M2BHD " & _
                                 " GROUP BY IDHieb, IDBa, IDKollektiv " & _
                                 " HAVING((IDHieb= " & inthieb.ToString & ") AND (IDBa= " & intBA.ToString & ") AND (IDKollektiv = " & intKoll.ToString & ")) ORDER BY IDHieb, IDBa, IDKollektiv, Min(BHD_cmmR) "
                        ' GROUP BY with HAVING on all three ids leaves at most one group, so a
                        ' single Read gives the result. Column 3 is the aggregate. For example,
                        ' BHD_cmmR values 12, 25 and 40 give intmin 12 and, in the query below,
                        ' intmax 40.
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        reader2 = sqlCommand.ExecuteReader()
                        If reader2.HasRows = True Then
                            reader2.Read()
                            intmin = CInt(reader2.GetValue(3))
                        End If
                        reader2.Close()

                        '###  größter vorkommender BHD -Wert
                        strsql = "SELECT IDHieb, IDBa, IDKollektiv, Max(BHD_cmmR) AS Letzter " & _
                                 " FROM M2BHD " & _
                                 " GROUP BY IDHieb, IDBa, IDKollektiv " & _
                                 " HAVING((IDHieb= " & inthieb.ToString & ") AND (IDBa= " & intBA.ToString & ") AND (IDKollektiv = " & intKoll.ToString & ")) ORDER BY IDHieb, IDBa, IDKollektiv, Max(BHD_cmmR) "
                        ' Same query as above with Max in place of Min, giving the largest
                        ' diameter of this species and collective.
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        reader2 = sqlCommand.ExecuteReader()
                        If reader2.HasRows = True Then
                            reader2.Read()
                            intmax = CInt(reader2.GetValue(3))
                        End If
                        reader2.Close()

                        '### Kronennutzungsprozent
                        strsql = "SELECT Def1BaZuordnung.IDBa, Def1BaZuordnung.Krone " & _
                                     " FROM Def1BaZuordnung WHERE (((Def1BaZuordnung.IDBa)= " & intBA & "))"
                        ' The crown flag is looked up by species only, not by harvest or
                        ' collective.
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        reader2 = sqlCommand.ExecuteReader()
                        If reader2.HasRows = True Then
                            reader2.Read()
                            ' A true crown flag becomes 100 % crown use and false becomes 0 %.
                            ' With no Def1BaZuordnung row, intKrNutzPr stays at the 0 set at the
                            ' start of the pass.
                            If CBool(reader2.GetValue(1)) Then
                                intKrNutzPr = 100
                            Else
                                intKrNutzPr = 0
                            End If
                        End If
                        reader2.Close()

                        ' Writes the new defaults back to this species and collective: the
                        ' diameter bounds found above, sngDerbholzgrenze_cmmR as both the minimum
                        ' and maximum top value, the crown percent, and a grade-length id of 1.
                        ' All other M3 fields are set to 0. The ids are joined into the SQL text
                        ' as integers.
                        strsql = "UPDATE M2BaKollInfo " & _
                                 " SET M3_XholzBHD_cmmR  =  0 ," & _
                                 " M3_XholzAnteil_pz  =  0 ," & _
                                 " M3_XholzLaenge_m  = 0 ," & _
                                 " M3_KbruchAnt_pz  =  0 ," & _
                                 " M3_BHDMin_cmmR  = " & intmin.ToString & "," & _
                                 " M3_AzopfMin_cmmR  = " & sngDerbholzgrenze_cmmR.ToString & "," & _
                                 " M3_BHDMax_cmmR  = " & intmax.ToString & "," & _
                                 " M3_AzopfMax_cmmR  = " & sngDerbholzgrenze_cmmR.ToString & "," & _
                                 " M3_TLaenge_m  =  0 ," & _
                                 " M3_KroneNutz_pz  =  " & intKrNutzPr.ToString & "," & _
                                 " M3_GueteLaengeID  =  1" & _
                                 " WHERE (IDHieb = " & inthieb.ToString & " AND IDBa = " & intBA.ToString & " AND IDKollektiv = " & intKoll.ToString & ")"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        sqlCommand.ExecuteNonQuery()


                        '###  Güten eintragen
                        strsql = "INSERT INTO M3GueteIL ( IDHieb, IDBa, IDKollektiv, IDGuete, StammAnt_pz, IDHerkunft, IDGQual ) " & _
                                 " SELECT " & inthieb & " AS IDHIEB, Vor3GueteIL.IDBa, " & intKoll & " AS IDKoll, " & _
                                 " Vor3GueteIL.IDGuete, Vor3GueteIL.StammAnt_pz, Vor3GueteIL.IDHerkunft, Vor3GueteIL.IDGQual " & _
                                 " FROM Vor3GueteIL WHERE (((Vor3GueteIL.IDBa)= " & intBA & ") AND ((Vor3GueteIL.IDHerkunft)= " & intherkunft & ") AND ((Vor3GueteIL.IDGQual)=" & intGstand & ")) ;"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        sqlCommand.ExecuteNonQuery()

                        ' Copies the diameter template rows from Vor3GueteBHD, filtered by the
                        ' same species, origin and quality keys.
                        strsql = "INSERT INTO M3GueteBHD ( IDHieb, IDBa, IDKollektiv, IDBHD, IDHerkunft, IDGQual )" & _
                                 " SELECT " & inthieb & " AS IDHIEB, Vor3GueteBHD.IDBa, " & intKoll & " AS IDKoll, Vor3GueteBHD.IDBHD, Vor3GueteBHD.IDHerkunft, Vor3GueteBHD.IDGQual" & _
                                 " FROM Vor3GueteBHD WHERE (((Vor3GueteBHD.IDBa)=" & intBA & ") AND ((Vor3GueteBHD.IDHerkunft)=" & intherkunft & ") AND ((Vor3GueteBHD.IDGQual)=" & intGstand & ")) ;"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        sqlCommand.ExecuteNonQuery()

                        ' Copies the stem templates from Vor3GueteStamm with the same filter. Here
                        ' the origin is used only as a filter and is not written to M3GueteStamm.
                        strsql = "INSERT INTO M3GueteStamm ( IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll,  StammAnt_pz, GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3 ) " & _
                                 " SELECT " & inthieb & " AS IDHIEB, Vor3GueteStamm.IDBa, " & intKoll & " AS IDKoll, " & _
                                           " Vor3Guetestamm.IDBHD , Vor3GueteStamm.IDGueteKoll, Vor3GueteStamm.StammAnt_pz, Vor3GueteStamm.GueteID1, " & _
                                           " Vor3GueteStamm.Laenge1_m, Vor3GueteStamm.GueteID2, Vor3GueteStamm.Laenge2_m, Vor3GueteStamm.GueteID3 " & _
                                 " FROM Vor3GueteStamm " & _
                                 " WHERE (((Vor3GueteStamm.IDHerkunft) = " & intherkunft & ") AND ((Vor3GueteStamm.IDBa)=" & intBA & ") AND ((Vor3GueteStamm.IDGQual)=" & intGstand & ")) ;"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2, trans)
                        sqlCommand.ExecuteNonQuery()
                    End While
                End If
                ' The outer reader is closed before the commit.
                reader.Close()
                trans.Commit()
                ' Clearing trans after the commit stops the Finally block from rolling back work
                ' that is already committed.
                trans = Nothing

            End If

            ' The grade grid is reloaded even after a Cancel, so it always shows what is stored.
            loadBHDH()

            ' The first grade row is selected only when the grid has rows, because Rows(0) on an
            ' empty grid would fail.
            If ugrGute.Rows.Count > 0 Then
                ugrGute.ActiveRow = ugrGute.Rows(0)
            End If

        Catch ex As Exception
            ' Any exception ends the copy. The message is shown, and the Finally block then rolls
            ' back all deletes, updates and inserts made so far.
            MsgBox(ex.Message)
        Finally
            ' Readers are closed before the rollback, so no open reader is left on the connection
            ' while the transaction is undone.
            If reader2 IsNot Nothing AndAlso Not reader2.IsClosed Then reader2.Close()
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If trans IsNot Nothing Then trans.Rollback()
            Cursor.Current = Cursors.Default
            ' The edit flag is cleared whether the copy succeeded, failed or was cancelled.
            blnedit = False
        End Try
    End Sub
    ''' <summary>
    ''' Moves the progress bar forward by 10 and starts over at 0 after it reaches its maximum. With
    ''' Maximum 100, a value of 90 becomes 100, and the next call resets it to 0 and then sets it to
    ''' 10.
    ''' </summary>
    Private Sub showprogress()

        Cursor.Current = Cursors.WaitCursor

        If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0

        ProgressBar1.Value += 10

        ' DoEvents lets the form repaint the bar and cursor while a long operation holds the UI
        ' thread.
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Works like the other numeric checks, but also closes the combo's dropdown so the message is
    ''' not left under an open list.
    ''' </summary>
    Private Sub ucbRund_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbRund.Leave
        If IsNumeric(ucbRund.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbRund.Focus()
            ucbRund.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.CloseDropdown)
        End If
    End Sub
    Private Sub ucbMessh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbMessh.Leave
        If IsNumeric(ucbMessh.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbMessh.Focus()
            ucbMessh.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.CloseDropdown)
        End If
    End Sub
    Private Sub btnLosPrio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLosPrio.Click
        Dim intbaid As Short, intHK As Short
        Try
            ' The button caption stores the toggle state. The exact caption text decides whether
            ' the grid is shown or hidden, so the two captions below must match this string
            ' exactly.
            If btnLosPrio.Text = "Los-Priorität einblenden" Then

                Cursor.Current = Cursors.WaitCursor

                intbaid = CShort(ucbBaLos.Value)
                ' The collective number is parsed from a label. Text that is not numeric makes
                ' CShort throw, and the exception ends up in the message box below.
                intHK = CShort(lblKollNr.Text)
                ' StartM4Prio runs before the query, with the harvest, species and collective ids,
                ' and the grid then reads M4LosPrioritaet.
                StartM4Prio(CInt(ucbHiebID.Value), intbaid, intHK)


                ' Clearing the table first stops Fill from adding a second copy of the rows each
                ' time the grid is shown.
                If dsvork.Tables.Contains("LosPrio") = True Then
                    dsvork.Tables("LosPrio").Clear()
                End If

                ' The query has no WHERE clause, so it loads every row in M4LosPrioritaet, in
                ' Sortiernummer order, over UserDBConnection1.
                strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, Prioritaet, GuetevonID,  GueteBisID, LaengeMin_m, LaengeMax_m, DmMin_cm, DmMax_cm, DzMax_cm, Sortiernummer " & _
                         " FROM M4LosPrioritaet " & _
                         " ORDER BY Sortiernummer "
                daPrio = New OleDb.OleDbDataAdapter(strsql, UserDBConnection1)
                daPrio.Fill(dsvork, "LosPrio")

                UgrPrio.DataSource = dsvork.Tables("LosPrio")
                UgrPrio.Show()
                btnLosPrio.Text = "Los-Priorität ausblenden"
            Else
                btnLosPrio.Text = "Los-Priorität einblenden"
                UgrPrio.Hide()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub


#End Region
    ''' <summary>
    ''' blnaction records whether the last key pressed in the price combo was anything other than
    ''' Escape: Escape sets it to False and any other key sets it to True.
    ''' </summary>
    Private Sub ucbVorPreis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ucbVorPreis.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Escape) Then blnaction = False : Exit Sub
        blnaction = True
    End Sub
#End Region


    ''' <summary>
    ''' After a Yes confirmation, deletes the selected harvest: first its ResModellBaum rows, then
    ''' its M1HiebID row. Both selection lists are then refreshed and the form returns to harvest
    ''' selection.
    ''' </summary>
    Private Sub btnDeltbpgVorkInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeltbpgVorkInfo.Click
        strmessage = "Wollen Sie wirklich den gewählten Hieb mit all seinen Parametern löschen ?"
        msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung")
        If msgbres = MsgBoxResult.Yes Then
            Try
                ' Only DBConnection1 is used here, and the two deletes run without a transaction.
                If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()

                '### ResModellBaum Values für definierten Hieb löschen
                strsql = strDelete & " FROM ResModellBaum WHERE ((IDHieb = ?))"
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("?", CInt(ucbHiebID.Value))
                sqlCommand.ExecuteNonQuery()
                '### M1HiebID Values für definierten Hieb löschen
                strsql = strDelete & " FROM M1HiebID WHERE ((IDHieb = ?))"
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("?", CInt(ucbHiebID.Value))
                sqlCommand.ExecuteNonQuery()

                ' Both harvest lists are cleared and refilled so the combos no longer offer the
                ' deleted harvest.
                dsvork.Tables("M1HiebSel").Clear()
                daHieb.Fill(dsvork, "M1HiebSel")
                ucbHieb.Refresh()

                dsvork.Tables("IDHiebSel").Clear()
                daHiebID.Fill(dsvork, "IDHiebSel")
                ucbHiebID.Refresh()

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' The Finally block runs after success or an error. It locks the tab control,
                ' re-enables the address panel and clears the form, so an error still returns the
                ' form to the selection state.
                blnedit = False
                tbctrlVork.Enabled = False
                pnlAdr.Enabled = True
                clearVork()
            End Try
        End If
    End Sub

#Region "Page-Wechsel"

    ''' <summary>
    ''' Each tab page's Validated handler stores in tbpg1 whichever tab is selected at the moment
    ''' that page finishes validating.
    ''' </summary>
    Private Sub tbpgvorInfo_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbpgvorInfo.Validated
        tbpg1 = tbctrlVork.SelectedTab
    End Sub
    Private Sub tbpgvorBHD_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbpgvorBHD.Validated
        tbpg1 = tbctrlVork.SelectedTab
    End Sub
    Private Sub tbpgvorGut_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbpgvorGut.Validated
        tbpg1 = tbctrlVork.SelectedTab
    End Sub
    Private Sub tbpgvorLos_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbpgvorLos.Validated
        tbpg1 = tbctrlVork.SelectedTab
    End Sub
    Private Sub tbpgvorPreis_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbpgvorPreis.Validated
        tbpg1 = tbctrlVork.SelectedTab
    End Sub
    Private Sub tbpgvorflur_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tbpg1 = tbctrlVork.SelectedTab
    End Sub
#End Region

#Region "Edit-Groupbox"

    ''' <summary>
    ''' Entering any of these group boxes marks the form as being edited. The grade copy and the
    ''' harvest delete set blnedit back to False.
    ''' </summary>
    Private Sub grpBA_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpBA.Enter
        blnedit = True
    End Sub
    Private Sub grpugr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpugr.Enter

        blnedit = True
        ' Entering the grid group box also enables the save button for the diameter page.
        btnSavetbpgBHD.Enabled = True
    End Sub
    Private Sub grpKennLos_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpKennLos.Enter
        blnedit = True
    End Sub
    Private Sub grpDefSort_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpDefSort.Enter
        blnedit = True
    End Sub
    Private Sub grpLosWahl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpLosWahl.Enter
        blnedit = True
    End Sub
#End Region

    ''' <summary>
    ''' The error box is hidden once the form is first shown.
    ''' </summary>
    Private Sub formVork_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        rtbError.Hide()
    End Sub
End Class
