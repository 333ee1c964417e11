' Copies a Hieb's Teilarbeiten between the per-Hieb table M6Teilarbeit and the templates stored in
' Vor6Verfahren and Vor6Teilarbeit. btnCopyARV_Click replaces the Hieb's rows with those of the
' template selected in ucbArbVerf and reloads the grid. Saving the other way takes two steps:
' btnSaveARasVorg_Click opens the grpEinArv panel, locks the rest of the tab and reserves a
' template number in intArbID; btnSaveArv_Click then uses that number, or btnArvEsc_Click abandons
' it. loadVerfahren refills the template combo, and loadclsTeilarbeit moves control values into
' cTeilarbeit with fallback defaults.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Replaces the Teilarbeit rows of the Hieb chosen in ucbHiebID with those of the template row
    ''' active in ucbArbVerf. The template is identified by that row's IDHerkunft and IDVerfahren
    ''' cells. If no template row is active, reading ActiveRow throws before any row is deleted or
    ''' inserted, and the Catch shows the message.
    ''' </summary>
    Private Sub btnCopyARV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyARV.Click
        Try
            ' Kept in the form field inthieb, which the DELETE and INSERT statements below embed
            ' directly.
            inthieb = CInt(Me.ucbHiebID.Value)
            ' Opened only when closed; this handler does not close it again.
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            ' The wait cursor set here is reset in Finally on every exit path, including both Exit
            ' Sub branches.
            Cursor.Current = Cursors.WaitCursor

            ' The confirmation and the template check run only when the grid already shows rows.
            ' With an empty grid the insert below runs directly, and a template without
            ' Teilarbeiten then inserts nothing.
            If ugrTA.Rows.Count > 0 Then
                strmessage = "    Wollen Sie den Kopiervorgang fortsetzen ? " & _
                            vbCrLf & " Alle bisher erfaßten Teilarbeiten werden gelöscht! "
                msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung")
                If msgbres = MsgBoxResult.Yes Then
                    ' Probes the template for at least one Teilarbeit, so the Hieb's existing rows
                    ' are not deleted only to be replaced by an empty set.
                    strsql = "SELECT * FROM Vor6Teilarbeit WHERE (((Vor6Teilarbeit.IDHerkunft)= " & _
                                CInt(ucbArbVerf.ActiveRow.Cells("IDHerkunft").Value) & ") AND " & _
                                "((Vor6Teilarbeit.IDVerfahren)= " & CInt(ucbArbVerf.ActiveRow.Cells("IDVerfahren").Value) & "))"

                    sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                    reader = sqlCommand.ExecuteReader
                    If reader.HasRows Then
                        reader.Close()
                        ' Clears every listed table holding rows for this Hieb: the four related
                        ' tables first and M6Teilarbeit last. strDelete supplies the statement's
                        ' leading part. Without this step, the insert below would add the template
                        ' rows alongside the old ones.
                        strsql = strDelete & " FROM M6ZuschlagBaumESTuKSV WHERE (IDHieb = " & inthieb & ")"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                        sqlCommand.ExecuteNonQuery()
                        strsql = strDelete & " FROM M6ZuschlagBaumWV WHERE (IDHieb = " & inthieb & ")"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                        sqlCommand.ExecuteNonQuery()
                        strsql = strDelete & " FROM M6TeilarbeitLos WHERE (IDHieb = " & inthieb & ")"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                        sqlCommand.ExecuteNonQuery()
                        strsql = strDelete & " FROM M6ESTStueckSaetze WHERE (IDHieb = " & inthieb & ")"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                        sqlCommand.ExecuteNonQuery()
                        strsql = strDelete & " FROM M6Teilarbeit WHERE (IDHieb = " & inthieb & ")"
                        sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                        sqlCommand.ExecuteNonQuery()
                    Else
                        ' Leaves the Hieb untouched. The reader is closed on this path as well
                        ' before leaving, so it does not stay open on the shared connection.
                        MsgBox("Für das gewählte Arbeitsverfahren sind keine Teilarbeiten angelegt!" & vbCrLf & _
                                "                    Bitte wählen Sie ein anderes!")
                        reader.Close()
                        Exit Sub
                    End If
                Else
                    ' Answering No leaves the Hieb's rows exactly as they are.
                    Exit Sub

                End If
            End If

            ' INSERT ... SELECT copies every template column one-to-one in the listed order. It
            ' puts the current inthieb in place of the template's IDHerkunft and IDVerfahren keys.
            ' When a column is added, both lists must stay aligned position by position.
            strsql = "INSERT INTO M6Teilarbeit ( " & _
                    "IDHieb, IDTeilarbeit, TeilarbeitArtID, LohnformID, EinsatzID, Flaechenanteil_pz, BegrenzungsartID, " & _
                    "Begrenzung, BaID, LNK_pz, Rotte, UnternehmerZu_pz, MwSt_pz, ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh," & _
                    " ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, ESTSeilGfaktMS_CtMin, ESTSeilZeitgrad_pz, " & _
                    "SeilZeitMietsatz_EURMAS, ZeitStckMaschineID, ZeitStckBezugID, ZeitStckBezug_Wert, ZeitStckZuschlag_pz, " & _
                    "ESTSockellohn_EURh, ESTZuschlagA_pz, ESTVorliefEntfIL_m, ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell, " & _
                    "ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, ESTZuschlagSth_pz, " & _
                    "SeilTarifID, SeilRueckEntf, SeilKorrFakt, SeilZuschlagAodArb, SeilZuschlagBodMS, StckTarifID, StckEinheitID, " & _
                    "StckAnzahl, StckLohnKosten, StckSachkosten, MwSt, StckDauer_h, ZeitFASproMAS, " & _
                    "ZeitTarifID, ZeitEinheitID, ZeitAnzahl, ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, ZeitESTLohn_EURh, ZeitESTMSSatz_EURh, " & _
                    "ZeitSonstKosten_EUR ) " & _
                    "SELECT " & inthieb & ", Vor6Teilarbeit.IDTeilarbeit, Vor6Teilarbeit.TeilarbeitArtID, Vor6Teilarbeit.LohnformID, " & _
                            "Vor6Teilarbeit.EinsatzID, Vor6Teilarbeit.Flaechenanteil_pz, Vor6Teilarbeit.BegrenzungsartID, " & _
                            "Vor6Teilarbeit.Begrenzung, Vor6Teilarbeit.BaID, Vor6Teilarbeit.LNK_pz, Vor6Teilarbeit.Rotte, " & _
                            "Vor6Teilarbeit.UnternehmerZu_pz, Vor6Teilarbeit.MwSt_pz, Vor6Teilarbeit.ESTSeilZeitWerkzeug_EURh, " & _
                            "Vor6Teilarbeit.ESTSeilGarantieLohn_EURh, Vor6Teilarbeit.ESTSeilVerdienstGrenze_EURh, " & _
                            "Vor6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, Vor6Teilarbeit.ESTSeilGfaktMS_CtMin, " & _
                            "Vor6Teilarbeit.ESTSeilZeitgrad_pz, Vor6Teilarbeit.SeilZeitMietsatz_EURMAS, " & _
                            "Vor6Teilarbeit.ZeitStckMaschineID, Vor6Teilarbeit.ZeitStckBezugID, Vor6Teilarbeit.ZeitStckBezug_Wert, " & _
                            "Vor6Teilarbeit.ZeitStckZuschlag_pz, Vor6Teilarbeit.ESTSockellohn_EURh, Vor6Teilarbeit.ESTZuschlagA_pz, " & _
                            "Vor6Teilarbeit.ESTVorliefEntfIL_m, Vor6Teilarbeit.ESTVorliefEntfIS_m, Vor6Teilarbeit.ESTStosslaengeIS_m, " & _
                            "Vor6Teilarbeit.ESTEntrindetManuell, Vor6Teilarbeit.ESTEntrindAbKlasseID, Vor6Teilarbeit.ESTEntrindimSaft_pz, " & _
                            "Vor6Teilarbeit.ESTEntrindausserSaft_pz, Vor6Teilarbeit.ESTEntrindnachtraeglich_pz, Vor6Teilarbeit.ESTZuschlagSth_pz, " & _
                            "Vor6Teilarbeit.SeilTarifID, Vor6Teilarbeit.SeilRueckEntf, Vor6Teilarbeit.SeilKorrFakt, " & _
                            "Vor6Teilarbeit.SeilZuschlagAodArb, Vor6Teilarbeit.SeilZuschlagBodMS, Vor6Teilarbeit.StckTarifID, " & _
                            "Vor6Teilarbeit.StckEinheitID, Vor6Teilarbeit.StckAnzahl, Vor6Teilarbeit.StckLohnKosten, " & _
                            "Vor6Teilarbeit.StckSachkosten, Vor6Teilarbeit.MwSt, Vor6Teilarbeit.StckDauer_h, Vor6Teilarbeit.ZeitFASproMAS, " & _
                            "Vor6Teilarbeit.ZeitTarifID, Vor6Teilarbeit.ZeitEinheitID, Vor6Teilarbeit.ZeitAnzahl, " & _
                            "Vor6Teilarbeit.ZeitLeistungMaschine, Vor6Teilarbeit.ZeitArbZeit, Vor6Teilarbeit.ZeitMSZeit, " & _
                            "Vor6Teilarbeit.ZeitESTLohn_EURh, Vor6Teilarbeit.ZeitESTMSSatz_EURh, Vor6Teilarbeit.ZeitSonstKosten_EUR " & _
                    "FROM Vor6Teilarbeit " & _
                    "WHERE (((Vor6Teilarbeit.IDHerkunft)= " & CInt(ucbArbVerf.ActiveRow.Cells("IDHerkunft").Value) & ") AND " & _
                            "((Vor6Teilarbeit.IDVerfahren)= " & CInt(ucbArbVerf.ActiveRow.Cells("IDVerfahren").Value) & ")) ; "

            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()

            ' Reloads the Hieb's Teilarbeiten and shows the one at index 0, because the previously
            ' shown index may no longer exist after the replacement.
            loadTeilarbeit()
            intTAIndex = 0
            fillTA(intTAIndex)
        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Starts saving the Hieb's Teilarbeiten as a new template. It shows grpEinArv and disables the
    ''' tab's other buttons and groups, so only the entry panel can be used until btnSaveArv_Click
    ''' or btnArvEsc_Click re-enables them.
    ''' </summary>
    Private Sub btnSaveARasVorg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveARasVorg.Click
        Try
            grpEinArv.Visible = True
            btnSavetbpgArbeit.Enabled = False
            btnDeltbpgArbeit.Enabled = False
            btnNewtbpgArbeit.Enabled = False
            btnVolInfotbpgArbeit.Enabled = False
            btnBertbpgArbeit.Enabled = False
            btnExceltbpgArbeit.Enabled = False
            btnPrinttbpgArbeit.Enabled = False
            btnBericht.Enabled = False
            grpSelArbeit.Enabled = False
            ugrTA.Enabled = False
            grpArbVerf.Enabled = False
            grpUmfang.Enabled = False
            grpEST.Enabled = False
            grpZeitlohn.Enabled = False
            grpStckLohn.Enabled = False
            grpRotte.Enabled = False
            grpUnternehmer.Enabled = False

            ' The new template number is counted per Herkunft: the value GetMultiLast returns for
            ' IDVerfahren under intpbIDFHerkunft, plus one. A returned 7 gives 8. intArbID holds
            ' this number until btnSaveArv_Click uses it.
            strhaving = "IDHerkunft = " & intpbIDFHerkunft
            intArbID = GetMultiLast("IDHerkunft", "IDVerfahren", "Vor6Verfahren", strhaving) + 1
            lblEArfNr.Text = CStr(intArbID)

            ' Presets the template date to today; the user can change it before saving.
            dtpArv.Value = Now()

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the entry panel by hiding grpEinArv and re-enabling the same controls
    ''' btnSaveARasVorg_Click disabled. Nothing is written, and intArbID is recomputed the next time
    ''' the panel opens.
    ''' </summary>
    Private Sub btnArvEsc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArvEsc.Click
        Try
            grpEinArv.Visible = False
            btnSavetbpgArbeit.Enabled = True
            btnDeltbpgArbeit.Enabled = True
            btnNewtbpgArbeit.Enabled = True
            btnVolInfotbpgArbeit.Enabled = True
            btnBertbpgArbeit.Enabled = True
            btnExceltbpgArbeit.Enabled = True
            btnPrinttbpgArbeit.Enabled = True
            btnBericht.Enabled = True
            grpSelArbeit.Enabled = True
            ugrTA.Enabled = True
            grpArbVerf.Enabled = True
            grpUmfang.Enabled = True
            grpEST.Enabled = True
            grpZeitlohn.Enabled = True
            grpStckLohn.Enabled = True
            grpRotte.Enabled = True
            grpUnternehmer.Enabled = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            ' Only reset here; this handler never sets the wait cursor.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Writes the new template as a Vor6Verfahren header row plus copies of the current Hieb's
    ''' M6Teilarbeit rows in Vor6Teilarbeit. Both are keyed by intpbIDFHerkunft and the intArbID
    ''' reserved in btnSaveARasVorg_Click, which must have run first.
    ''' </summary>
    Private Sub btnSaveArv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveArv.Click
        Try
            inthieb = CInt(ucbHiebID.Value)
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            ' A blank or whitespace-only name stops the save and leaves the panel open for
            ' correction.
            If Trim(txtArvName.Text) = "" Then
                MsgBox("Bitte geben sie einen Namen für das Arbeitsverfahren ein!")
            Else
                ' The two ? placeholders are positional in OleDb. They are filled in the order of
                ' the AddWithValue calls below, not by parameter name, so the name must stay
                ' before the remark.
                strsql = "INSERT INTO Vor6Verfahren (Datum, IDVerfahren,  Verfahrensname, Bemerkung, IDHerkunft) " & _
                        "VALUES ( '" & dtpArv.Value.Date & "', " & intArbID & ",?,?," & intpbIDFHerkunft & ")"
                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("@Verfahrensname", txtArvName.Text)
                sqlCommand.Parameters.AddWithValue("@Bemerkung", txtArvBem.Text)
                sqlCommand.ExecuteNonQuery()

                ' Reverse of the copy in btnCopyARV_Click: the Hieb's rows are written with the
                ' Herkunft and the new template number as keys. The two column lists must stay
                ' aligned position by position.
                strsql = "INSERT INTO Vor6Teilarbeit (IDHerkunft, IDVerfahren, IDTeilarbeit, TeilarbeitArtID, LohnformID, EinsatzID, " & _
                    "Flaechenanteil_pz, BegrenzungsartID, Begrenzung, BaID, LNK_pz, Rotte, UnternehmerZu_pz, MwSt_pz, " & _
                    "ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh, ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, " & _
                    "ESTSeilGfaktMS_CtMin, ESTSeilZeitgrad_pz, SeilZeitMietsatz_EURMAS, ZeitStckMaschineID, ZeitStckBezugID, " & _
                    "ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ESTSockellohn_EURh, ESTZuschlagA_pz, ESTVorliefEntfIL_m, " & _
                    "ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell, ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, " & _
                    "ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, ESTZuschlagSth_pz, SeilTarifID, SeilRueckEntf, " & _
                    "SeilKorrFakt, SeilZuschlagAodArb, SeilZuschlagBodMS, StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, " & _
                    "StckSachkosten, MwSt, StckDauer_h, ZeitFASproMAS, ZeitTarifID, ZeitEinheitID, ZeitAnzahl, " & _
                    "ZeitLeistungMaschine, ZeitArbZeit,ZeitMSZeit, ZeitESTLohn_EURh, ZeitESTMSSatz_EURh, ZeitSonstKosten_EUR) " & _
                "SELECT " & intpbIDFHerkunft & " AS Herkunft," & intArbID & " as VerfahrenNr,IDTeilarbeit, TeilarbeitArtID, LohnformID, EinsatzID, " & _
                    "Flaechenanteil_pz, BegrenzungsartID, Begrenzung, BaID, LNK_pz, Rotte, UnternehmerZu_pz, MwSt_pz, " & _
                    "ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh, ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, " & _
                    "ESTSeilGfaktMS_CtMin, ESTSeilZeitgrad_pz, SeilZeitMietsatz_EURMAS, ZeitStckMaschineID, ZeitStckBezugID, " & _
                    "ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ESTSockellohn_EURh, ESTZuschlagA_pz, ESTVorliefEntfIL_m, " & _
                    "ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell, ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, " & _
                    "ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, ESTZuschlagSth_pz, SeilTarifID, SeilRueckEntf, " & _
                    "SeilKorrFakt, SeilZuschlagAodArb, SeilZuschlagBodMS, StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, " & _
                    "StckSachkosten, MwSt, StckDauer_h, ZeitFASproMAS, ZeitTarifID, ZeitEinheitID, ZeitAnzahl, " & _
                    "ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, ZeitESTLohn_EURh, ZeitESTMSSatz_EURh, ZeitSonstKosten_EUR " & _
                "FROM M6Teilarbeit " & _
                "WHERE (M6Teilarbeit.IDHieb = " & inthieb & ") ;"

                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.ExecuteNonQuery()

                ' Refills the combo so the new template can be selected immediately.
                loadVerfahren()
                Me.ucbArbVerf.Refresh()

                ' The panel closes and the tab unlocks only after both inserts succeed. On an
                ' exception the panel stays open and the rest stays disabled. If only the second
                ' insert failed, the header row already exists.
                grpEinArv.Visible = False
                btnSavetbpgArbeit.Enabled = True
                btnDeltbpgArbeit.Enabled = True
                btnNewtbpgArbeit.Enabled = True
                btnVolInfotbpgArbeit.Enabled = True
                btnBertbpgArbeit.Enabled = True
                btnExceltbpgArbeit.Enabled = True
                btnPrinttbpgArbeit.Enabled = True
                btnBericht.Enabled = True
                grpSelArbeit.Enabled = True
                ugrTA.Enabled = True
                grpArbVerf.Enabled = True
                grpUmfang.Enabled = True
                grpEST.Enabled = True
                grpZeitlohn.Enabled = True
                grpStckLohn.Enabled = True
                grpRotte.Enabled = True
                grpUnternehmer.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the templates of every Herkunft into the dataset table behind ucbArbVerf, joined
    ''' with Def1Forstamt for ForstamtName. The inner join leaves out templates whose IDHerkunft has
    ''' no Def1Forstamt row.
    ''' </summary>
    Private Sub loadVerfahren()
        Try
            ' Fill adds rows to an existing table, so the table is emptied first; otherwise a
            ' reload would list each template twice.
            If dsvork.Tables.Contains("Vor6Verfahren") Then
                dsvork.Tables("Vor6Verfahren").Clear()
            End If
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            strsql = "SELECT Vor6Verfahren.Datum, Vor6Verfahren.IDVerfahren, Vor6Verfahren.VerfahrensName, Vor6Verfahren.Bemerkung, " & _
                            "Vor6Verfahren.IDHerkunft, Def1Forstamt.ForstamtName " & _
                            "FROM Def1Forstamt INNER JOIN Vor6Verfahren ON Def1Forstamt.IDHerkunft = Vor6Verfahren.IDHerkunft " & _
                             " ORDER BY IDVerfahren ;"
            daVor6Verfahren = New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            daVor6Verfahren.Fill(dsvork, "Vor6Verfahren")
            ucbArbVerf.DataSource = dsvork.Tables("Vor6Verfahren")
            ' Display and value are both the name, so the combo's Value cannot identify a
            ' template. Callers read IDHerkunft and IDVerfahren from ActiveRow instead.
            ucbArbVerf.DisplayMember = "Verfahrensname"
            ucbArbVerf.ValueMember = "Verfahrensname"

        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current control values into cTeilarbeit, with a fixed default for each empty
    ''' source: 1 for Einsatzart, 3 for Lohnform, 0 for Begrenzungsart, -3 for Baumart and 0 for
    ''' each tarif. If a conversion throws, for example CShort on a value beyond the Int16 range,
    ''' the Catch shows the message. cTeilarbeit then keeps the fields already set alongside its
    ''' earlier values.
    ''' </summary>
    Private Sub loadclsTeilarbeit()
        Try
            With cTeilarbeit
                .ID = CShort(intTA)
                .TeilarbeitArtID = CShort(intArbID)
                If IsNothing(ucbEinsatz.Value) Then
                    .EinsatzartID = 1
                Else
                    .EinsatzartID = CShort(ucbEinsatz.Value)
                End If

                If IsNothing(ucbLohnform.Value) Then
                    .LohnformID = 3
                Else
                    .LohnformID = CShort(ucbLohnform.Value)
                End If
                ' Convert.ToInt16 rounds the decimal spinner value to the nearest whole number,
                ' with halves going to the even one, so 12.5 becomes 12 and 13.5 becomes 14.
                .Flaechenanteil_pz = Convert.ToInt16(nudFLAnt.Value)

                If IsNothing(ucbBegr.Value) Then
                    .BegrenzungArtID = 0
                Else
                    .BegrenzungArtID = CShort(ucbBegr.Value)
                End If

                ' If ucbBegr is 3, the value comes from ucbHKSB, or is 0 when ucbHKSB is empty.
                ' It comes from nudBHD in every other case, including an empty ucbBegr.
                If CInt(ucbBegr.Value) = 3 AndAlso IsNothing(ucbHKSB.Value) Then
                    .BegrenzungWert = 0

                ElseIf CInt(ucbBegr.Value) = 3 Then
                    .BegrenzungWert = CShort(ucbHKSB.Value)
                Else
                    .BegrenzungWert = Convert.ToInt16(nudBHD.Value)
                End If

                If IsNothing(ucbBauB.Value) Then
                    .BaumartID = -3
                Else
                    .BaumartID = CShort(ucbBauB.Value)
                End If

                If IsNothing(ucbTarif.Value) Then
                    .TarifIDSeil = 0
                Else
                    .TarifIDSeil = CShort(ucbTarif.Value)
                End If
                ' The piece-rate and time-rate tarif IDs come from the IDTarifNr cell of the
                ' active row, not from the combo's Value. Without an active row they are 0.
                If ucbStTarif.ActiveRow Is Nothing Then
                    .TarifIDStueck = 0
                Else
                    .TarifIDStueck = CShort(ucbStTarif.ActiveRow.Cells("IDTarifNr").Value)
                End If
                If ucbLZ.ActiveRow Is Nothing Then
                    .TarifIDZeit = 0
                Else
                    .TarifIDZeit = CShort(ucbLZ.ActiveRow.Cells("IDTarifNr").Value)
                End If
            End With
        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
