' Saves and edits per-species collective settings for the selected felling (IDHieb) in the
' M2BaKoll table, and keeps the related diameter-distribution, height and BHD grids in sync with
' the database. Everything shares the form-level strsql, sqlCommand, reader and DBConnection1
' fields and the dsvork dataset. DBConnection1 is opened on demand and not closed here. The flow
' is: btnNewtbpgBHD_Click sets blnnewBHD; picking a species runs ucbBA_AfterCloseUp, which calls
' vertbreit(False) to fill the BHD range combo and labels; btnSavetbpgBHD_Click then builds or
' edits the row from the controls. The save and grid handlers mark the felling through setEinKZ(…,
' 1).
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports libHESchaft.clsDB
Imports libHESchaft.Lib_global
Imports libHESchaft.Lib_IROM


Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Allgemetine Funktionen"

    ''' <summary>
    ''' Writes the controls into one M2BaKoll row. In new mode it first rejects an existing
    ''' IDHieb/IDBa/IDKollektiv combination and makes sure the species has an M2BaInfo row. In edit
    ''' mode it looks the row up by its key values. The row is then sent through daM2BaKoll, and in
    ''' new mode the form switches back to display mode.
    ''' </summary>
    Private Sub btnSavetbpgBHD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSavetbpgBHD.Click

        Try
            ' Always restored to the default cursor in the Finally block.
            Cursor.Current = Cursors.WaitCursor

            If IsNothing(ucbBA.Value) Then
                MsgBox("Bitte wählen sie eine Baumart aus!")
                ucbBA.Focus()

                Exit Sub
            End If

            ' Optional check. When proofBHDsingle fails, the text in writestr is shown in rtbError
            ' and nothing is saved.
            If blnproofsingle = True Then
                If proofBHDsingle() = False Then
                    rtbError.Show()
                    rtbError.Text = (writestr)
                    ucbBA.Focus()

                    Exit Sub

                End If
                ' Clears and hides an error from an earlier attempt once validation passes.
                rtbError.Text = ""
                rtbError.Hide()
            End If


            ' Opened on demand and left open, as in every other handler of this form.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            Dim drow As System.Data.DataRow

            '************************************************************************************************************

            ' Die Baumarten des Loses nachtragen
            '************************************************************************************************************
            If blnnewBHD = True Then         ' Neue leere Zeile einfügen
                ' OleDb parameters are bound by position, so the AddWithValue order must match the
                ' order of the ? markers. CInt on a non-numeric label throws, and the general
                ' catch handles it.
                strsql = "SELECT IDHieb, IDBa, IDKollektiv FROM M2BaKollInfo WHERE (IDHieb = ?) AND (IDBa = ?) AND (IDKollektiv = ?)"
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
                sqlCommand.Parameters.AddWithValue("IDBa", ucbBA.Value)
                sqlCommand.Parameters.AddWithValue("IDKollektiv", CInt(lblKollv.Text))
                reader = sqlCommand.ExecuteReader()
                ' The early exit leaves the reader open; the Finally block closes it.
                If reader.HasRows Then ' Kollektiv existiert
                    MsgBox("Das Kollektiv zur Baumart existiert bereits !")
                    ucbKoll.Focus()
                    Exit Sub
                Else
                    ' The reader is closed before the next command, because the connection cannot
                    ' run another command while a reader is open on it.
                    reader.Close()

                    ' M2BaInfo holds one row per felling and species. The row is inserted only
                    ' when missing, so later collectives of the same species reuse it.
                    strsql = "SELECT IDHieb, IDBa FROM M2BaInfo WHERE (IDHieb = ?) AND (IDBa = ?)"
                    sqlCommand = New OleDbCommand(strsql, DBConnection1)
                    sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
                    sqlCommand.Parameters.AddWithValue("IDBa", ucbBA.Value)
                    reader = sqlCommand.ExecuteReader()
                    If reader.HasRows Then ' Baumart existiert in M2BaInfo
                        reader.Close()
                    Else
                        reader.Close()
                        strsql = "INSERT INTO M2BaInfo(IDHieb, IDBa) VALUES(?,?)"
                        sqlCommand = New OleDbCommand(strsql, DBConnection1)
                        sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
                        sqlCommand.Parameters.AddWithValue("IDBa", ucbBA.Value)
                        sqlCommand.ExecuteNonQuery()
                    End If

                    ' The new row is filled below but added to the table only near the end, so an
                    ' exception before that leaves M2BaKoll unchanged.
                    drow = dsvork.Tables("M2BaKoll").NewRow
                    drow("EKluppe") = False
                End If

            Else
                ' Rows.Find needs the table's primary key to be these three columns in this order.
                ' If nothing matches, drow is Nothing, and the next line throws into the general
                ' catch.
                Dim filterValues As Object() = {Me.ucbHiebID.Value, Me.ucbBA.Value, Me.lblKollv.Text}
                drow = dsvork.Tables("M2BaKoll").Rows.Find(filterValues)                                 '(vorhandene Zeile editieren

                ' The EKluppe flag is not edited on this form, so it is carried over from the
                ' active grid row.
                drow("EKluppe") = CType(Me.ugrBHDuH.ActiveRow, UltraGridRow).Cells("EKluppe").Value
            End If

            drow("IDHieb") = ucbHiebID.Value
            drow("IDBa") = ucbBA.Value
            drow("IDKollektiv") = lblKollv.Text

            ' Empty optional combos become DBNull. Some columns get fallbacks instead: EinheitSLID
            ' 0, and the form fields intschatz, intvertbreit and intBHDrund for their columns.
            If IsNothing(ucbHoeheart.Value) Then

                drow("HoehenArtID") = DBNull.Value
            Else
                drow("HoehenArtID") = ucbHoeheart.Value
            End If

            drow("mBHD_cmmR") = nudmBHD.Value
            drow("mHoehe_m") = nudMHoehe.Value
            drow("SLaenge") = nudSchaftl.Value

            If IsNothing(ucbEHSchaft.Value) Then
                drow("EinheitSLID") = 0
            Else
                drow("EinheitSLID") = ucbEHSchaft.Value
            End If

            If IsNothing(ucbHoehest.Value) Then
                drow("HStufeID") = DBNull.Value
            Else
                drow("HStufeID") = ucbHoehest.Value
            End If

            If IsNothing(ucbFormigkeit.Value) Then
                drow("FStufeID") = DBNull.Value
            Else
                drow("FStufeID") = ucbFormigkeit.Value
            End If

            If IsNothing(ucbSchaetz.Value) Then
                drow("SchaetzartID") = intschatz
            Else
                drow("SchaetzartID") = ucbSchaetz.Value
            End If

            drow("Aushieb") = nudAushieb.Value

            If IsNothing(ucbEHAusH.Value) Then
                drow("EinheitAushiebID") = DBNull.Value
            Else
                drow("EinheitAushiebID") = ucbEHAusH.Value
            End If

            If IsNothing(ucbVertbreit.Value) Then
                drow("VerteilungsbreiteID") = intvertbreit
            Else
                drow("VerteilungsbreiteID") = ucbVertbreit.Value
            End If

            ' DBNull.Value.ToString returns an empty string, so BHDVonBis is stored as "" rather
            ' than as a database null.
            If IsNothing(ucbBHDBer.Value) Then  'BHDVonBIs-Text
                drow("BHDVonBis") = DBNull.Value.ToString

            Else
                drow("BHDVonBis") = ucbBHDBer.Text
            End If

            ' The combo's Value is its Kurve column (the ValueMember set in vertbreit), so
            ' KurvenNr becomes the chosen curve number, or 0 when none is chosen.
            If IsNothing(ucbBHDBer.Value) Then
                drow("KurvenNr") = 0

            Else
                drow("KurvenNr") = ucbBHDBer.Value
            End If

            If IsNothing(ucbBHDRund.Value) Then
                drow("BHDAbrundenID") = intBHDrund
            Else
                drow("BHDAbrundenID") = ucbBHDRund.Value
            End If

            ' The measuring height defaults to 1.3 m when none is selected.
            If IsNothing(ucbMessh.Value) Then
                drow("MessHoehe_m") = 1.3
            Else
                drow("MessHoehe_m") = ucbMessh.Value
            End If

            ' The M3 minimum follows the label only when ucbErh is not 1. For example, lblBHDvon
            ' "20" with ucbErh 2 stores "20" in both BHDVon and M3_BHDMin_cmmR. With ucbErh 1, new
            ' rows get 0 below and edited rows keep their stored value.
            If lblBHDvon.Text = "" Then
                drow("BHDVon") = DBNull.Value 'MIN
                If CInt(ucbErh.Value) <> 1 Then  '1=Erheben
                    drow("M3_BHDMin_cmmR") = 0
                End If
            Else
                drow("BHDVon") = lblBHDvon.Text
                If CInt(ucbErh.Value) <> 1 Then
                    drow("M3_BHDMin_cmmR") = lblBHDvon.Text
                End If
            End If

            ' Same rule as the minimum above, applied to BHDBis and M3_BHDMax_cmmR.
            If lblBHDbis.Text = "" Then
                drow("BHDBis") = DBNull.Value 'MAX
                If CInt(ucbErh.Value) <> 1 Then  '1=Erheben
                    drow("M3_BHDMax_cmmR") = 0
                End If
            Else
                drow("BHDBis") = lblBHDbis.Text
                If CInt(ucbErh.Value) <> 1 Then
                    drow("M3_BHDMax_cmmR") = lblBHDbis.Text
                End If
            End If


            ' Only new rows get these M3 defaults (zeros, with M3_GueteLaengeID 1), so editing
            ' never overwrites M3 values already stored.
            If blnnewBHD = True Then
                drow("BaumIDfremd") = 0
                drow("M3_XholzBHD_cmmR") = 0
                drow("M3_XholzAnteil_pz") = 0
                drow("M3_XholzLaenge_m") = 0
                drow("M3_KbruchAnt_pz") = 0

                If CInt(ucbErh.Value) = 1 Then  '1=Erheben
                    drow("M3_BHDMin_cmmR") = 0
                End If

                If CInt(ucbErh.Value) = 1 Then  '1=Erheben
                    drow("M3_BHDMax_cmmR") = 0
                End If

                drow("M3_AzopfMin_cmmR") = 0
                drow("M3_AzopfMax_cmmR") = 0
                drow("M3_TLaenge_m") = 0
                drow("M3_KroneNutz_pz") = 0
                drow("M3_GueteLaengeID") = 1
                dsvork.Tables("M2BaKoll").Rows.Add(drow)
            End If
            ' Update is followed by AcceptChanges. If Update throws, the general catch calls
            ' RejectChanges to undo the in-memory edit.
            daM2BaKoll.Update(dsvork, "M2BaKoll")
            dsvork.Tables("M2BaKoll").AcceptChanges()
            If blnnewBHD = True Then        'bei neu

                ' BALos is refilled so the lot's species combo includes the species just saved.
                daBaLos.Fill(dsvork, "BALos")
                ucbBaLos.Refresh()
                ugrBHDuH.Enabled = True
                ' Both labels take the species name from the selected combo row. The combos are
                ' then hidden and disabled, so species and collective cannot change until New is
                ' pressed again.
                lblBaumart.Text = CType(ucbBA.ActiveRow, UltraGridRow).Cells("Baumart").Text
                lblBASch.Text = CType(ucbBA.ActiveRow, UltraGridRow).Cells("Baumart").Text
                lblBaumart.Show()
                ucbBA.Hide()
                ucbBA.Enabled = False
                lblKollv.Show()
                ucbKoll.Hide()
                ucbKoll.Enabled = False

                ' Makes the last grid row active before FillBaKollInfo is called.
                If ugrBHDuH.Rows.Count > 0 Then
                    ugrBHDuH.ActiveRow = ugrBHDuH.Rows(ugrBHDuH.Rows.Count - 1)
                Else
                    ugrBHDuH.ActiveRow = ugrBHDuH.Rows(0)
                End If

                FillBaKollInfo()

                ' Height kinds 1 and 4 show the height grid, with 4 asking for at least ten
                ' heights in its caption. Kinds 2 and 3 hide it, and any other value leaves it as
                ' it was.
                Select Case CInt(ucbHoeheart.Value)
                    Case 1
                        ugrHoehe.Text = "Höhen :"
                        ugrHoehe.Show()
                    Case 2
                        ugrHoehe.Hide()
                    Case 3
                        ugrHoehe.Hide()
                    Case 4
                        ugrHoehe.Text = "Höhen (mind. 10):"
                        ugrHoehe.Show()

                End Select

                ' Leaves new mode and re-enables the buttons that btnNewtbpgBHD_Click disabled.
                blnnewBHD = False
                btnNewtbpgBHD.Enabled = True
                btnDeltbpgBHD.Enabled = True
                btnDelBaKolltbpgBHD.Enabled = True

            End If

            'EinKZ setzen
            Call setEinKZ(ucbHiebID.Value, 1)
            ' Cleared only after a successful save. On the error paths, the flag keeps its value.
            blnedit = False

            loadLos()

        Catch ex As DBConcurrencyException

            ' Shows the first column of the conflicting row. Unlike the general catch, this one
            ' does not call RejectChanges.
            MsgBox(ex.Row(0).ToString)

        Catch ex As System.Exception

            MsgBox(ex.Message)
            dsvork.Tables("M2BaKoll").RejectChanges()
        Finally
            ' Runs on every exit, including the duplicate-collective exit, and closes the shared
            ' reader field.
            reader.Close()


            Cursor.Current = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Baumartenbezogene Grunddaten"

    ' Durchmesser-Verteilung
    '************************************************************************************************************
    Private Sub vertbreit(ByVal blnmitk As Boolean)
        ' strcolumn is the value of ucbVertbreit and is used directly as a column name of
        ' DefM2Verteilungskurven. That column is read as Breite, and rows where it is 0 are
        ' excluded.
        Try
            strcolumn = ucbVertbreit.Value

            ' 0 means no distribution width is chosen, and no ranges are loaded.
            If CInt(ucbVertbreit.Value) = 0 Then
                MsgBox("Keine BHD-Verteilung gewählt!")
                Exit Sub
            End If

            ' The old VertBer rows are cleared so that Fill does not add to the ranges of the
            ' previous species or BHD.
            If dsvork.Tables.Contains("VertBer") = True Then
                dsvork.Tables("VertBer").Clear()
                davertber.Dispose()
            End If
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            strsql = "SELECT IDBa, mBHD, Kurve, BHDVonBis, DefM2Verteilungskurven.[" & strcolumn & "] AS Breite, BHDvon, BHDbis  FROM DefM2Verteilungskurven  WHERE ((IDBa= ?) AND (mBHD = ?) AND (DefM2Verteilungskurven.[" & strcolumn & "] <>0))"
            davertber = New OleDbDataAdapter(strsql, DBConnection1)
            ' The IDBa parameter takes the species row's BHDKurve cell, not ucbBA.Value, so the
            ' curve set is looked up through that cell.
            davertber.SelectCommand.Parameters.AddWithValue("IDBa", CType(ucbBA.ActiveRow, UltraGridRow).Cells("BHDKurve").Value)
            davertber.SelectCommand.Parameters.AddWithValue("mBHD", nudmBHD.Value)
            davertber.Fill(dsvork, "VertBer")
            ucbBHDBer.DataSource = dsvork.Tables("VertBer")
            ucbBHDBer.ValueMember = "Kurve"
            ucbBHDBer.DisplayMember = "BHDvonBis"
            ' When editing, the combo is restored from the row's stored KurvenNr. Otherwise a
            ' second query preselects the range whose width column equals 11.
            If blnmitk = True Then          ' mit Kurve vorbelegegen
                ucbBHDBer.Value = CType(ugrBHDuH.ActiveRow, UltraGridRow).Cells("KurvenNr").Value
            Else
                strsql = "SELECT IDBa, mBHD, Kurve, BHDVonBis, DefM2Verteilungskurven.[" & strcolumn & "] AS Breite, BHDvon, BHDbis  FROM DefM2Verteilungskurven WHERE ((IDBa= ?) AND (mBHD = ?) AND (DefM2Verteilungskurven.[" & strcolumn & "] = 11 ))"
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("IDBa", CType(ucbBA.ActiveRow, UltraGridRow).Cells("BHDKurve").Value)
                sqlCommand.Parameters.AddWithValue("mBHD", nudmBHD.Value)
                reader = sqlCommand.ExecuteReader()

                ' Only the first matching row is used. Ordinals 2, 3, 5 and 6 follow the select
                ' list: Kurve, BHDVonBis, BHDvon and BHDbis. The labels set here are what
                ' btnSavetbpgBHD_Click writes to BHDVon and BHDBis.
                If reader.HasRows Then 'eine Verteilung gefunden
                    reader.Read()
                    ucbBHDBer.Value = reader.GetValue(2)
                    ucbBHDBer.Text = reader.GetString(3)
                    lblBHDvon.Text = reader.GetValue(5)
                    lblBHDbis.Text = reader.GetValue(6)
                End If
                reader.Close()
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "Baumarten/Hoehenkurven (M2Baumart,M2Hoehe)"

    ''' <summary>
    ''' Every grid change is written straight back through the table's adapter. On failure the
    ''' pending changes are rejected, and setEinKZ runs in Finally whether or not the update
    ''' succeeded.
    ''' </summary>
    Private Sub ugrBHDVert_AfterRowsDeleted(sender As Object, e As EventArgs) Handles ugrBHDVert.AfterRowsDeleted

        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            daM2BHD.Update(dsvork.Tables("M2BHD"))

        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M2BHD").RejectChanges()
        Finally
            Call setEinKZ(ucbHiebID.Value, 1)
        End Try

    End Sub

    ''' <summary>
    ''' Same write-back as the delete handler, triggered after a row edit is committed.
    ''' </summary>
    Private Sub ugrBHDVert_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles ugrBHDVert.AfterRowUpdate

        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            daM2BHD.Update(dsvork.Tables("M2BHD"))

        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M2BHD").RejectChanges()
        Finally
            Call setEinKZ(ucbHiebID.Value, 1)
        End Try

    End Sub

    ''' <summary>
    ''' Height rows follow the same write-back pattern through daM2Hoehe.
    ''' </summary>
    Private Sub ugrHoehe_AfterRowsDeleted(sender As Object, e As EventArgs) Handles ugrHoehe.AfterRowsDeleted
        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            daM2Hoehe.Update(dsvork.Tables("M2Hoehe"))

        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M2Hoehe").RejectChanges()
        Finally
            Call setEinKZ(ucbHiebID.Value, 1)
        End Try

    End Sub

    'Höhe
    '*******************************************************************************************************
    Private Sub ugrHoehe_AfterRowUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrHoehe.AfterRowUpdate

        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            daM2Hoehe.Update(dsvork.Tables("M2Hoehe"))

        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M2Hoehe").RejectChanges()
        Finally
            Call setEinKZ(ucbHiebID.Value, 1)
        End Try

    End Sub
    'Höhe
    '***************************************************************************************************************
    Private Sub ugrHoehe_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrHoehe.AfterRowInsert

        ' A new height row takes its key from the current felling, species and collective.
        e.Row.Cells("IDHieb").Value = ucbHiebID.Value
        e.Row.Cells("IDBa").Value = ucbBA.Value
        e.Row.Cells("IDKollektiv").Value = lblKollv.Text

        ' IDBHD continues from the previous sibling. For example, a previous IDBHD of 3 gives 4.
        ' The first row gets 1.
        If e.Row.HasPrevSibling = True Then
            Dim prevRow As UltraGridRow = e.Row.GetSibling(SiblingRow.Previous)
            e.Row.Cells("IDBHD").Value = CInt(prevRow.Cells("IDBHD").Value) + 1
        Else
            e.Row.Cells("IDBHD").Value = 1
        End If


    End Sub

    Private Sub ugrBHDVert_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrBHDVert.AfterRowInsert

        e.Row.Cells("IDHieb").Value = ucbHiebID.Value
        e.Row.Cells("IDBa").Value = ucbBA.Value
        e.Row.Cells("IDKollektiv").Value = lblKollv.Text
        ' AstfreieSL_m starts at 0. The column is hidden for species whose Krone value is 0.
        e.Row.Cells("AstfreieSL_m").Value = 0

    End Sub

    'neue Baumarten/Kollktivkombi
    '******************************************************************************************************************
    Private Sub btnNewtbpgBHD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewtbpgBHD.Click

        ' Enters new mode. Grids and buttons are disabled until the save succeeds and re-enables
        ' them.
        blnnewBHD = True

        ugrBHDuH.Enabled = False
        lblBaumart.Hide()
        ucbBA.Show()
        ucbBA.Enabled = True
        lblKollv.Hide()

        ucbKoll.Show()
        ucbKoll.Enabled = True
        ugrHoehe.Hide()
        Call clearBABHD()
        ugrBHDVert.Hide()
        grpvorb.Enabled = False
        btnNewtbpgBHD.Enabled = False
        btnDeltbpgBHD.Enabled = False
        btnDelBaKolltbpgBHD.Enabled = False
        ucbBA.Select()

    End Sub

    Private Sub ucbkoll_Leave(sender As Object, e As EventArgs) Handles ucbKoll.Leave
        ' lblKollv carries the collective number used by the save key check and by the row-insert
        ' handlers.
        lblKollv.Text = ucbKoll.Value

    End Sub


    ''' <summary>
    ''' Runs after a species is chosen. A Krone value of 0 hides the shaft-length inputs and the
    ''' AstfreieSL_m column. The species' default Formigkeit is preselected, and then
    ''' vertbreit(False) loads the BHD ranges.
    ''' </summary>
    Private Sub ucbBA_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbBA.AfterCloseUp

        Dim ints As Integer

        Try

            If IsNothing(ucbBA.Value) Then
                Exit Sub
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ints = CType(Me.ucbBA.ActiveRow, UltraGridRow).Cells("Krone").Value

            If ints = 0 Then  'keine Krone
                lblSchaft.Hide()
                nudSchaftl.Hide()
                ucbEHSchaft.Hide()
                lblSchaft.Enabled = False
                nudSchaftl.Enabled = False
                ucbEHSchaft.Enabled = False
                ugrBHDVert.DisplayLayout.Bands(0).Columns("AstfreieSL_m").Hidden = True

            Else
                lblSchaft.Show()
                nudSchaftl.Show()
                ucbEHSchaft.Show()
                lblSchaft.Enabled = True
                nudSchaftl.Enabled = True
                ucbEHSchaft.Enabled = True
                ugrBHDVert.DisplayLayout.Bands(0).Columns("AstfreieSL_m").Hidden = False

            End If
            strsql = " SELECT IDBA, IDFormigkeit FROM IniM0Formigkeit WHERE IDBA = ?" ' wegen Formigkeit!
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("IDBA", ucbBA.Value)
            reader = sqlCommand.ExecuteReader()

            ' Only the first IniM0Formigkeit row for the species is used. If there is none, the
            ' current Formigkeit stays.
            If reader.HasRows Then
                reader.Read()
                ucbFormigkeit.Value = reader.GetValue(1)
            End If
            reader.Close()
            Call vertbreit(False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the species' M2BaInfo rows for this felling, using the prefix held in strDelete.
    ''' loadBHDH then reloads, and the first remaining row is activated, or the inputs are cleared
    ''' when none is left.
    ''' </summary>
    Private Sub btnDeltbpgBHD_Click(sender As Object, e As EventArgs) Handles btnDeltbpgBHD.Click

        Try
            If IsNothing(ucbBA.Value) Then
                MsgBox("Bitte wählen sie eine Baumart aus!")
                ucbBA.Focus()
                Exit Sub
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            strsql = strDelete & " FROM M2BaInfo WHERE (IDHieb = ?) AND (IDBa = ?)"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            sqlCommand.Parameters.AddWithValue("IDBa", ucbBA.Value)
            sqlCommand.ExecuteNonQuery()

            loadBHDH()

            ugrBHDVert.Refresh()
            ugrBHDuH.Refresh()
            ugrHoehe.Refresh()
            ugrGute.Refresh()
            If ugrBHDuH.Rows.Count > 0 Then
                ugrBHDuH.ActiveRow = ugrBHDuH.Rows(0)
                FillBaKollInfo()
            Else
                clearBABHD()
            End If

            loadLos()

        Catch ex As Exception
            MsgBox(ex.Message)

            ' On any error, pending changes in all six related tables are rolled back, so the
            ' grids show what was last accepted.
            dsvork.Tables("M3GueteStamm").RejectChanges()
            dsvork.Tables("M3GueteBHD").RejectChanges()
            dsvork.Tables("M3GueteIL").RejectChanges()
            dsvork.Tables("M2BHD").RejectChanges()
            dsvork.Tables("M2Hoehe").RejectChanges()
            dsvork.Tables("M2BaKoll").RejectChanges()

        Finally
            ' Reset whether or not the delete succeeded.
            blnedit = False

        End Try

    End Sub

#End Region

End Class
