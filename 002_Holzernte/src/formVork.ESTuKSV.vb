' Loads and maintains the per-work-unit data of a cut (IDHieb) and a partial work (IDTeilarbeit),
' and runs the final check over all partial works. The cut comes from ucbHiebID and the partial
' work from lblArbID. Two loaders fill the ZuschlagBaumEST table in dsvork with one row per tree
' type and debarked flag, insert the missing rows through a command-builder adapter, and then set
' each row's height level from M2BaKollInfo. The methods share form-level state (dsvork,
' DBConnection1, strSql, reader, sqlCommand, i, inthieb, intTA, intBA), so each method sets
' inthieb and intTA itself before building SQL.
Imports Holzernte.Lib_global

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Variable declarations"
#End Region

    ''' <summary>
    ''' Loads the piece rates of the current cut and partial work into the grid. It shows only the
    ''' cost columns for the chosen use case and locks the rest of the form so that only grpStSaEST
    ''' can be edited.
    ''' </summary>
    Private Sub btnStkEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStkEST.Click
        Try
            inthieb = ucbHiebID.Value
            ' The label text is converted implicitly to a number; non-numeric text throws and ends
            ' in the Catch below.
            intTA = lblArbID.Text
            'DsESTuKSV auf Daten prüfen
            If dsvork.Tables.Contains("ESTStuecksaetze") = True Then
                ' The table is emptied first because Fill with AddWithKey merges by primary key,
                ' so rows of a previously selected cut or partial work would otherwise stay in the
                ' grid.
                dsvork.Tables("ESTStuecksaetze").Clear()
            End If
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            strSql = "SELECT IDHieb, IDTeilarbeit, KostenartID, EinheitID, AnzahlEinheit, LohnKosten, Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz FROM M6ESTStuecksaetze WHERE (IDHIEB = " & inthieb.ToString & ") AND (IDTeilarbeit = " & intTA.ToString & ") ORDER BY IDHieb, IDTeilarbeit, KostenartID"
            daESTStuecksaetze = New OleDb.OleDbDataAdapter(strSql, DBConnection1)
            ' AddWithKey loads the table's primary key, which the command builder needs to
            ' generate the update and delete commands.
            daESTStuecksaetze.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbESTStuecksaetze = New OleDb.OleDbCommandBuilder(daESTStuecksaetze)
            ' The generated commands are stored and bound to DBConnection1 so that an Update on
            ' this adapter can write grid edits back to M6ESTStuecksaetze.
            daESTStuecksaetze.InsertCommand = dcbESTStuecksaetze.GetInsertCommand()
            daESTStuecksaetze.DeleteCommand = dcbESTStuecksaetze.GetDeleteCommand()
            daESTStuecksaetze.UpdateCommand = dcbESTStuecksaetze.GetUpdateCommand()
            daESTStuecksaetze.InsertCommand.Connection = DBConnection1
            daESTStuecksaetze.DeleteCommand.Connection = DBConnection1
            daESTStuecksaetze.UpdateCommand.Connection = DBConnection1
            daESTStuecksaetze.Fill(dsvork, "ESTStuecksaetze")
            ugraEST.DataSource = dsvork.Tables("ESTStuecksaetze")
            ' Column indexes count positions in the SELECT list: 6 to 12 are Sachkosten,
            ' Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte and LNK_pz, so changing the SELECT order
            ' changes which columns get hidden.
            ugraEST.DisplayLayout.Bands(0).Columns(6).Hidden = True
            ugraEST.DisplayLayout.Bands(0).Columns(7).Hidden = True
            ugraEST.DisplayLayout.Bands(0).Columns(8).Hidden = True
            ugraEST.DisplayLayout.Bands(0).Columns(9).Hidden = True
            ugraEST.DisplayLayout.Bands(0).Columns(10).Hidden = True
            ugraEST.DisplayLayout.Bands(0).Columns(11).Hidden = True
            ugraEST.DisplayLayout.Bands(0).Columns(12).Hidden = True
            ' Use case 2 shows MwSt, MwSt_pz and LNK_pz. Every other value, including an empty
            ' combo that CInt turns into 0, shows Sachkosten, Zuschlag_pz, Dauer_h and Rotte, with
            ' Rotte captioned as group size.
            If CInt(ucbEinsatz.Value) = 2 Then
                ugraEST.DisplayLayout.Bands(0).Columns(8).Hidden = False
                ugraEST.DisplayLayout.Bands(0).Columns(9).Hidden = False
                ugraEST.DisplayLayout.Bands(0).Columns(12).Hidden = False
            Else
                ugraEST.DisplayLayout.Bands(0).Columns(6).Hidden = False
                ugraEST.DisplayLayout.Bands(0).Columns(7).Hidden = False
                ugraEST.DisplayLayout.Bands(0).Columns(10).Hidden = False
                ugraEST.DisplayLayout.Bands(0).Columns(11).Hidden = False
                ugraEST.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Gruppengröße"
            End If
            ' Editing and navigation controls are disabled so the user cannot switch cut or
            ' partial work while the piece-rate group is open.
            btnSavetbpgArbeit.Enabled = False
            btnDeltbpgArbeit.Enabled = False
            btnNewtbpgArbeit.Enabled = False

            ugrTA.Enabled = False
            btnVolInfotbpgArbeit.Enabled = False
            btnBertbpgArbeit.Enabled = False
            btnExceltbpgArbeit.Enabled = False
            btnPrinttbpgArbeit.Enabled = False
            grpSelArbeit.Enabled = False
            grpArbVerf.Enabled = False
            grpUmfang.Enabled = False
            grpEST.Enabled = False
            grpZeitlohn.Enabled = False
            grpStckLohn.Enabled = False
            grpRotte.Enabled = False
            grpUnternehmer.Enabled = False

            grpStSaEST.Enabled = True
            grpStSaEST.Show()
        Catch exp As Exception
            MsgBox(exp.Message)
            ' Undoes pending changes in the piece-rate table so a failed load leaves no
            ' half-edited rows.
            If dsvork.Tables.Contains("ESTStuecksaetze") Then
                dsvork.Tables("ESTStuecksaetze").RejectChanges()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False if M6ResLos has no lots for the cut or if any step throws; otherwise it
    ''' returns True. The surcharge table ends up with a row for each lot combination, and the rows
    ''' are already written to the database.
    ''' </summary>
    Private Function openESTuKSV() As Boolean
        Dim rowZuschlagB As System.Data.DataRow
        Dim blnFindRow, Entrindet As Boolean
        Try
            openESTuKSV = True

            inthieb = ucbHiebID.Value
            intTA = lblArbID.Text

            ' Dataset auf Daten prüfen
            If dsvork.Tables.Contains("ZuschlagBaumEST") = True Then
                dsvork.Tables("ZuschlagBaumEST").Clear()
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            'TabelleZuschlagB übertragen
            strSql = "SELECT IDHieb, IDTeilarbeit, IDBa, Entrindet, Hoehenstufe, SummeZuschlagB FROM M6ZuschlagBaumESTuKSV WHERE (IDHIEB = " & inthieb.ToString & ") AND (IDTeilarbeit = " & intTA.ToString & ") ORDER BY IDHieb, IDTeilarbeit, IDBa "
            daZuschlagB = New OleDb.OleDbDataAdapter(strSql, DBConnection1)
            daZuschlagB.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbZuschlagB = New OleDb.OleDbCommandBuilder(daZuschlagB)
            daZuschlagB.InsertCommand = dcbZuschlagB.GetInsertCommand()
            daZuschlagB.DeleteCommand = dcbZuschlagB.GetDeleteCommand()
            daZuschlagB.UpdateCommand = dcbZuschlagB.GetUpdateCommand()
            daZuschlagB.InsertCommand.Connection = DBConnection1
            daZuschlagB.DeleteCommand.Connection = DBConnection1
            daZuschlagB.UpdateCommand.Connection = DBConnection1
            daZuschlagB.Fill(dsvork, "ZuschlagBaumEST")
            ugrZuschlagB.DataSource = dsvork.Tables("ZuschlagBaumEST")

            ' M6ResLos is read through UserDBConnection1, a separate connection from the one
            ' holding the surcharge table.
            If UserDBConnection1.State = ConnectionState.Closed Then
                UserDBConnection1.Open()
            End If
            'Los-Anzeige vom M6
            strSql = "SELECT M6ResLos.IDHieb, M6ResLos.IDBa, M6ResLos.Entrindet FROM M6ResLos GROUP BY M6ResLos.IDHieb, M6ResLos.IDBa, M6ResLos.Entrindet HAVING (M6ResLos.IDHieb = " & inthieb & ")"
            sqlCommand = New OleDb.OleDbCommand(strSql, UserDBConnection1)
            reader = sqlCommand.ExecuteReader()
            If reader.HasRows = True Then
                ' In die Tabelle eintragen
                While reader.Read()
                    intBA = reader.GetValue(1)
                    Entrindet = reader.GetBoolean(2)
                    'prüfen ob schon eine Zeile vorhanden
                    rowZuschlagB = dsvork.Tables("ZuschlagBaumEST").Rows.Find(New Object() {inthieb, intTA, intBA, Entrindet})
                    If rowZuschlagB Is Nothing Then
                        ' True means the combination was not found and a new row is being built;
                        ' the flag is reset after the row is added.
                        blnFindRow = True
                        rowZuschlagB = dsvork.Tables("ZuschlagBaumEST").NewRow
                    End If

                    'Wenn ja zusätzliche Daten eintragen
                    rowZuschlagB("IDHieb") = inthieb
                    rowZuschlagB("IDTeilarbeit") = intTA
                    rowZuschlagB("IDBa") = intBA
                    rowZuschlagB("Entrindet") = Entrindet
                    'wenn neu
                    If blnFindRow Then
                        ' New rows start with the form's inthoehest value and a zero surcharge
                        ' sum. The height level is overwritten in the pass below if M2BaKollInfo
                        ' has entries for the tree type.
                        rowZuschlagB("Hoehenstufe") = inthoehest
                        rowZuschlagB("SummeZuschlagB") = 0
                        dsvork.Tables("ZuschlagBaumEST").Rows.Add(rowZuschlagB)
                        blnFindRow = False
                    End If
                End While
                reader.Close()

                If DBConnection1.State = ConnectionState.Closed Then
                    DBConnection1.Open()
                End If
                'DB-Update
                daZuschlagB.Update(dsvork, "ZuschlagBaumEST")
                dsvork.Tables("ZuschlagBaumEST").AcceptChanges()
                ' Durchlaufe die Datatable ZuschlagB und setze die Höhenstufe
                i = 0
                ' The loop covers every row in the table, including rows loaded from the database
                ' that M6ResLos no longer lists.
                While dsvork.Tables("ZuschlagBaumEST").Rows.Count > i
                    rowZuschlagB = dsvork.Tables("ZuschlagBaumEST").Rows(i)
                    intBA = rowZuschlagB("IDBa")
                    ' Takes the lowest HStufeID recorded for this cut and tree type. If no records
                    ' exist, HasRows is False and the row keeps its current height level. For
                    ' example, with levels 3 and 2 the row gets 2.
                    strSql = "SELECT MIN(M2BaKollInfo.HStufeID) FROM M2BaKollInfo GROUP BY M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa HAVING (M2BaKollInfo.IDHieb = " & inthieb & ") AND (M2BaKollInfo.IDBa = " & intBA & ")"
                    sqlCommand = New OleDb.OleDbCommand(strSql, DBConnection1)
                    reader = sqlCommand.ExecuteReader()
                    If reader.HasRows Then
                        reader.Read()
                        rowZuschlagB("Hoehenstufe") = reader.GetValue(0)
                        ' Each changed row is written and accepted right away, so a later failure
                        ' rolls back only the rows not yet saved.
                        daZuschlagB.Update(dsvork, "ZuschlagBaumEST")
                        dsvork.Tables("ZuschlagBaumEST").AcceptChanges()
                    End If
                    reader.Close()
                    i += 1
                End While
            Else
                ' No lots for the cut: the table is loaded and bound, but no rows are added and
                ' the caller gets False.
                openESTuKSV = False
            End If


        Catch exp As Exception
            MsgBox(exp.Message)
            If dsvork.Tables.Contains("ZuschlagBaumEST") Then
                dsvork.Tables("ZuschlagBaumEST").RejectChanges()
            End If
            ' RejectChanges drops local changes not yet written; rows already sent by an earlier
            ' Update stay in the database.
            openESTuKSV = False
        Finally
            ' The reader is a shared field, so it is closed here as well, to cover the error paths
            ' that leave it open.
            If Not reader Is Nothing Then reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Works like openESTuKSV, but takes the tree types from M2BaInfo through DBConnection1. For
    ''' each tree type it ensures two rows, one not debarked and one debarked, so a cut with three
    ''' tree types yields up to six rows.
    ''' </summary>
    Private Function openESTuKSVModelldefinition() As Boolean
        Dim rowZuschlagB As System.Data.DataRow
        Dim blnFindRow, Entrindet As Boolean
        Try
            openESTuKSVModelldefinition = True

            inthieb = ucbHiebID.Value
            intTA = lblArbID.Text

            ' Dataset auf Daten prüfen
            If dsvork.Tables.Contains("ZuschlagBaumEST") = True Then
                dsvork.Tables("ZuschlagBaumEST").Clear()
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            'TabelleZuschlagB übertragen
            strSql = "SELECT IDHieb, IDTeilarbeit, IDBa, Entrindet, Hoehenstufe, SummeZuschlagB FROM M6ZuschlagBaumESTuKSV WHERE (IDHIEB = " & inthieb & ") AND (IDTeilarbeit = " & intTA & ") ORDER BY IDHieb, IDTeilarbeit, IDBa "
            daZuschlagB = New OleDb.OleDbDataAdapter(strSql, DBConnection1)
            daZuschlagB.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbZuschlagB = New OleDb.OleDbCommandBuilder(daZuschlagB)
            daZuschlagB.InsertCommand = dcbZuschlagB.GetInsertCommand()
            daZuschlagB.DeleteCommand = dcbZuschlagB.GetDeleteCommand()
            daZuschlagB.UpdateCommand = dcbZuschlagB.GetUpdateCommand()
            daZuschlagB.InsertCommand.Connection = DBConnection1
            daZuschlagB.DeleteCommand.Connection = DBConnection1
            daZuschlagB.UpdateCommand.Connection = DBConnection1
            daZuschlagB.Fill(dsvork, "ZuschlagBaumEST")
            ugrZuschlagB.DataSource = dsvork.Tables("ZuschlagBaumEST")

            ' prüfen und ggf. neue Zeilen einfügen
            ' Daten aus M2 holen
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' Without GROUP BY a tree type may come back more than once; the Find check below then
            ' finds the row already added and only rewrites its key values.
            strSql = "SELECT M2BaInfo.IDBa FROM M2BaInfo WHERE (M2BaInfo.IDHieb = " & inthieb & ")"
            sqlCommand = New OleDb.OleDbCommand(strSql, DBConnection1)
            reader = sqlCommand.ExecuteReader()
            If reader.HasRows = True Then
                ' In die Tabelle eintragen
                While reader.Read()
                    intBA = reader.GetValue(0)
                    Entrindet = False ' Schleife muss ebenfalls mit 2 geplant werden
                    ' This loop variable is local to the For block and is separate from the shared
                    ' i used in the height level loop below. Its value 0 gives Entrindet False and
                    ' 1 gives True.
                    For i As Int16 = 0 To 1
                        ' bugfix: aufgrund dieses Datensatz nicht vorhanden, wird neuer angelegt (identischer Datensatz kann nicht mehr vorhanden werden)
                        ' entrindet = True ist bisher nur im Sonderfall Harvard vorgekommen, bei anderen noch nie, sodass vorsichtshalber auf
                        ' Datensatz prüfen beibehalten wurde (bevor geändert wurde, um Endlosfehler!)
                        If (i = 0) Then
                            Entrindet = False
                        End If
                        If (i = 1) Then
                            Entrindet = True
                        End If

                        'prüfen ob schon eine Zeile vorhanden
                        rowZuschlagB = dsvork.Tables("ZuschlagBaumEST").Rows.Find(New Object() {inthieb, intTA, intBA, Entrindet})
                        If rowZuschlagB Is Nothing Then
                            blnFindRow = True
                            rowZuschlagB = dsvork.Tables("ZuschlagBaumEST").NewRow
                        End If

                        'Wenn ja zusätzliche Daten eintragen
                        rowZuschlagB("IDHieb") = inthieb
                        rowZuschlagB("IDTeilarbeit") = intTA
                        rowZuschlagB("IDBa") = intBA
                        rowZuschlagB("Entrindet") = Entrindet
                        'wenn neu
                        If blnFindRow Then
                            rowZuschlagB("Hoehenstufe") = inthoehest
                            rowZuschlagB("SummeZuschlagB") = 0
                            dsvork.Tables("ZuschlagBaumEST").Rows.Add(rowZuschlagB)
                            blnFindRow = False
                        End If
                    Next
                End While
                reader.Close()

                If DBConnection1.State = ConnectionState.Closed Then
                    DBConnection1.Open()
                End If
                'DB-Update
                daZuschlagB.Update(dsvork, "ZuschlagBaumEST")
                dsvork.Tables("ZuschlagBaumEST").AcceptChanges()
                ' Durchlaufe die Datatable ZuschlagB und setze die Höhenstufe
                i = 0
                While dsvork.Tables("ZuschlagBaumEST").Rows.Count > i
                    rowZuschlagB = dsvork.Tables("ZuschlagBaumEST").Rows(i)
                    intBA = rowZuschlagB("IDBa")
                    strSql = "SELECT MIN(M2BaKollInfo.HStufeID) FROM M2BaKollInfo GROUP BY M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa HAVING (M2BaKollInfo.IDHieb = " & inthieb & ") AND (M2BaKollInfo.IDBa = " & intBA & ")"
                    sqlCommand = New OleDb.OleDbCommand(strSql, DBConnection1)
                    reader = sqlCommand.ExecuteReader()
                    If reader.HasRows Then
                        reader.Read()
                        rowZuschlagB("Hoehenstufe") = reader.GetValue(0)
                        daZuschlagB.Update(dsvork, "ZuschlagBaumEST")
                        dsvork.Tables("ZuschlagBaumEST").AcceptChanges()
                    End If
                    reader.Close()
                    i += 1
                End While
            Else
                ' False when M2BaInfo lists no tree types for the cut; no rows are created.
                openESTuKSVModelldefinition = False
            End If


        Catch exp As Exception
            MsgBox(exp.Message)
            If dsvork.Tables.Contains("ZuschlagBaumEST") Then
                dsvork.Tables("ZuschlagBaumEST").RejectChanges()
            End If
            openESTuKSVModelldefinition = False
        Finally
            If Not reader Is Nothing Then reader.Close()
        End Try
    End Function


    ''' <summary>
    ''' Runs only while the cut's status code is not yet 6. It checks all partial works and raises
    ''' the status to 6 when no errors were reported, even if there were hints.
    ''' </summary>
    Private Sub btnBertbpgArbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBertbpgArbeit.Click
        Dim einkzAktuell As Integer = seekEinKZ(ucbHiebID.Value)
        Dim strError As Object
        If einkzAktuell <> 6 Then
            Cursor.Current = Cursors.WaitCursor

            ' Keeps the previous status code so that rechnefva gets the old and the new code, here
            ' for example 5 and 6.
            inteinkz = einkzAktuell
            ProgressBar1.Show()
            showprogress()
            rtbError.Text = ""

            ' Both lists are emptied before the run so that messages from an earlier check are not
            ' shown again.
            M6Plausi.GetFehlerliste().Clear()
            M6Plausi.GetHinweisliste().Clear()
            M6Plausi.StartPlausiAlleTeilarbeiten(ucbHiebID.Value)
            If M6Plausi.GetHinweisliste().Count > 0 Then
                rtbError.SelectionColor = Color.Black
                If M6Plausi.GetHinweisliste().Count > 0 Then
                    rtbError.Text = "HINWEIS:" & ControlChars.NewLine
                End If
                For Each strError In M6Plausi.GetHinweisliste()
                    ' Each message is followed by an empty line to separate the entries in the
                    ' text box.
                    rtbError.Text = rtbError.Text + strError.ToString() + ControlChars.NewLine + ControlChars.NewLine
                Next strError
            End If
            If M6Plausi.GetFehlerliste().Count > 0 Then
                rtbError.Text = rtbError.Text + "FEHLER:" & ControlChars.NewLine
            End If
            If M6Plausi.GetFehlerliste().Count > 0 Then
                rtbError.SelectionColor = Color.Red
                For Each strError In M6Plausi.GetFehlerliste()
                    rtbError.Text = rtbError.Text + strError.ToString() + ControlChars.NewLine + ControlChars.NewLine
                Next strError
            End If

            ' With neither hints nor errors the box is hidden, and the recalculation and status
            ' change to 6 happen directly.
            If M6Plausi.GetHinweisliste().Count = 0 And M6Plausi.GetFehlerliste().Count = 0 Then
                rtbError.Text = ""
                rtbError.Hide()
                '-----------------------------------------
                ' EinKZ setzen
                rechnefva(inteinkz, 6)
                setEinKZ(ucbHiebID.Value, 6)
                '-----------------------------------------
            Else
                ' Hints alone do not block the status change: the hints stay visible with a note
                ' that there were zero errors, and writestr keeps the shown text.
                If M6Plausi.GetFehlerliste().Count = 0 Then
                    rtbError.Text = rtbError.Text + "TEILARBEITS-PRÜFUNGEN wurden durchgeführt (0 Fehler)!" + ControlChars.NewLine
                    writestr = rtbError.Text
                    rtbError.Show()
                    '-----------------------------------------
                    ' EinKZ setzen
                    rechnefva(inteinkz, 6)
                    setEinKZ(ucbHiebID.Value, 6)
                    '-----------------------------------------
                Else
                    ' With errors the status code stays unchanged and only the message text is
                    ' shown and kept in writestr.
                    writestr = rtbError.Text
                    rtbError.Show()
                End If
            End If
            ' The edit flag is reset whatever the check result was.
            blnedit = False

            ProgressBar1.Hide()

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Puts the form into the state for entering a new partial work. Action buttons are disabled,
    ''' only the work selection stays enabled, and the inputs are cleared.
    ''' </summary>
    Private Sub setNewTA()
        blnnewTA = True

        btnDeltbpgArbeit.Enabled = False
        btnNewtbpgArbeit.Enabled = False
        btnVolInfotbpgArbeit.Enabled = False
        btnBertbpgArbeit.Enabled = False
        btnExceltbpgArbeit.Enabled = False
        btnPrinttbpgArbeit.Enabled = False
        btnAufarbVerm.Enabled = False

        btnZuschlagB.Enabled = False
        btnSeilZuB.Enabled = False
        btnStkEST.Enabled = False
        btnLosTA.Enabled = False

        grpSelArbeit.Enabled = True

        inthieb = ucbHiebID.Value
        ' The filter passed to GetMultiLast limits the lookup to partial works of the current cut.
        strhaving = "IDHieb = " & inthieb
        ' The new partial work number is the value GetMultiLast returns plus one; if it returns 4,
        ' intTA becomes 5.
        intTA = GetMultiLast("IDHieb", "IDTeilarbeit", "M6Teilarbeit", strhaving) + 1
        intArbID = 1
        ugrTA.Enabled = False
        clearTA()

    End Sub
End Class
