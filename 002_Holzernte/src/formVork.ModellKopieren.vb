' Copies the stored data of a chosen model harvest into the current harvest when the copy button
' is pressed, with every write done inside one transaction on DBConnection1. The handler first
' checks that a model is selected. It then checks that at least one species/collective pair
' already recorded for the target in M2BaKollInfo has M3GueteBHD rows in the model. If
' proofModellcopy reports existing data, the user must agree before deleteTeilDaten clears it.
' Harvest-wide partial-work, piece-rate and energy-wood rows are copied once, while quality, lot,
' price, surcharge and link rows are copied pair by pair. It shares form-level state such as
' inthieb, strsql, reader, intBA and intKoll with the rest of the class, and after the commit it
' reloads the grids and sets the entry marker to 2.
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The target harvest comes from ucbHiebID and the source model from ucbModell. Every INSERT
    ''' below puts the target ID into the first SELECT column and takes all other columns over
    ''' unchanged, so source key values such as IDTeilarbeit, IDLosNr and IDGuete stay identical in
    ''' the copy.
    ''' </summary>
    Private Sub btncopyModell_Click(sender As System.Object, e As System.EventArgs) Handles btncopyModell.Click

        ' prüfen ob Modell ausgewählt
        If CInt(ucbModell.Value) = 0 Then                                       ' es ist bisher kein Hieb ausgewählt worden
            ' CInt of an empty selection (Nothing) yields 0, so both "nothing chosen" and an
            ' explicit ID 0 stop here, before any connection is opened or any transaction is
            ' begun.
            MsgBox("Bitte zu kopierenden Modell-Hieb auswählen!")
            Exit Sub
        End If


        ' Übertragung der Werte
        ' IDhieb und Kollektiv sind bereits übertragen
        ' einige Werte sind ! nicht aus dem Modell zu entnehmen !
        Dim intquelle As Integer = ucbModell.Value
        ' inthieb is a class-level field, not a local, so the value set here is what
        ' proofModellcopy, deleteTeilDaten and setEinKZ receive below, and it stays set on the
        ' form after this handler returns.
        inthieb = ucbHiebID.Value                                               ' global, vorhandene HiebID !!

        ' ---------- Verbindung zu den Datenbanken herstellen -----------
        ' Verbindung zur Datenbank herstellen
        If clsDB.DBConnection1.State = ConnectionState.Closed Then
            ' Three separate connections are used. DBConnection1 carries the transaction and every
            ' INSERT, DBConnection2 holds the outer M2BaKollInfo reader, and DBConnection3 runs
            ' the per-pair probe, so a reader can stay open while other commands execute on a
            ' different connection.
            clsDB.DBConnection1.Open()
        End If
        ' Verbindung zur Datenbank herstellen
        If clsDB.DBConnection2.State = ConnectionState.Closed Then
            ' Each connection is opened only when it is closed, and nothing in this handler closes
            ' them, so repeated clicks reuse connections left open by earlier runs.
            clsDB.DBConnection2.Open()
        End If
        ' Verbindung zur Datenbank herstellen
        If clsDB.DBConnection3.State = ConnectionState.Closed Then
            clsDB.DBConnection3.Open()
        End If

        ' In dieser Prozedur sollen die Daten kopiert werden.
        ' unabdingbare Parameter:
        ' - Modeldaten gesetzt und Hieb:
        ' - es exisitiert neuer Hieb 
        ' - alle Bedingungen geprüft
        ' - quelle und Ziel gehen in die Procedure
        Dim oletrans As OleDb.OleDbTransaction = DBConnection1.BeginTransaction
        ' BeginTransaction needs DBConnection1 already open, which is why the open checks come
        ' first. The single command object sqlcmd is reused for every INSERT, and only its
        ' CommandText changes.
        Dim sqlcmd As OleDb.OleDbCommand = DBConnection1.CreateCommand()
        Try
            ' Suchen, ob Baumarten im Modell vorhanden sind. welche im Ziel kopiert werden können
            strsql = "SELECT IDHieb, IDBA, IDKollektiv FROM M2BaKollInfo " &
                     " WHERE (IDHieb = " & CStr(inthieb) & ")"
            ' Reads the species/collective pairs already recorded for the target harvest. Only
            ' these pairs are ever copied, so model rows for species not set up in the target are
            ' ignored.
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2)
            reader = sqlCommand.ExecuteReader()
            If reader.HasRows = True Then
                ' lngerg counts target pairs that have at least one M3GueteBHD row in the model.
                ' For example, target pairs (BA 3, Koll 1) and (BA 7, Koll 1) with model quality
                ' data only for BA 7 give lngerg = 1 and the copy proceeds; no match at all gives
                ' 0 and aborts.
                Dim lngerg As Integer = 0
                ' Test ob Baumarten passen
                While reader.Read = True
                    intBA = reader.GetValue(1)
                    intKoll = reader.GetValue(2)
                    strsql = "SELECT * FROM M3GueteBHD" &
                        " WHERE ((M3GueteBHD.IDHieb = " & CStr(intquelle) & ")" & " AND (M3GueteBHD.IDBa= " & CStr(intBA) & ")" _
                        & " AND (M3GueteBHD.IDKollektiv = " & CStr(intKoll) & "))"
                    sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection3)
                    Dim reader1 As OleDb.OleDbDataReader = sqlCommand.ExecuteReader()
                    ' HasRows reports whether the result set has any rows regardless of the Read
                    ' call before it, so a single matching row is enough to count the pair.
                    reader1.Read()
                    If reader1.HasRows = True Then
                        lngerg = lngerg + 1
                    End If
                    ' Closing reader1 on each pass frees DBConnection3 for the next pair's probe.
                    reader1.Close()
                End While
                If lngerg = 0 Then
                    MsgBox("Keine passenden Baumarten im gewählten Modellhieb vorhanden " & vbCrLf _
                           & "                -> es werden keine Daten kopiert! ")
                    ' The copy stops here before anything is deleted or inserted.
                    Exit Sub
                End If
            Else
                reader.Close()
                ' An empty M2BaKollInfo for the target leaves nothing to match model data against,
                ' so the copy is refused.
                MsgBox("Für die Kopie von Modell-Daten müssen Baumart-Kollektive erfasst sein! ")
                Exit Sub
            End If

            'Alle Daten zum Hieb löschen wenn sie bereits vorhanden sind---------------------------------------
            Dim blnProofmodellcopy As Boolean = proofModellcopy(inthieb)
            ' Only a confirmed Yes continues past this point; No exits with nothing deleted or
            ' copied.
            If blnProofmodellcopy = False Then                     ' Daten des gewählten Hiebes sollen überschrieben werden obwohl Daten zu dem Hieb bereits vorhanden sind
                ' Warnung, dass Daten überschrieben werden und somit weitere Informationen verloren gehen
                strmessage = "        Zu diesem Hieb sind bereits weitere Daten erfaßt worden! " & vbCrLf &
                    "    Für eine Kopie aus den Modell-Daten müssen diese gelöscht werden. " & vbCrLf &
                    "  Bitte beachten: aus dem Modellhieb werden nur gleiche Baumarten kopiert " & vbCrLf &
                    "        Baumart-Daten die bereits manuell zum Hieb angegeben wurden,  " & vbCrLf &
                    "                                      gehen verloren!" & vbCrLf & vbCrLf &
                    "                        Sollen die Daten gelöscht werden ? "
                msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung")
                If msgbres = MsgBoxResult.Yes Then
                    ' Löschen aller Daten zum Hieb nach jeder Baumart, da anderer Kollektive als aktuell existieren können
                    ' Schritt 1 : aktuelle Daten zurücksetzen
                    Cursor.Current = Cursors.WaitCursor
                    'Prozeduraufruf zum löschen der Daten 3,4,5,6 zum Hieb
                    If deleteTeilDaten(inthieb) = False Then
                        ' A False result from deleteTeilDaten aborts before any INSERT runs, so no
                        ' model rows are added on top of a partly cleaned target.
                        MsgBox("Beim Löschen der Daten ist ein Fehler aufgetreten! " & vbCrLf &
                           "Modell-Hieb-Daten konnten nicht kopiert werden! ", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' reader ist noch offen 
            ' Neue BAKoll für den zu kopierenden Hieb sind bereits angehängt worden
            ' Weiter können keine Informationen zu Baumarten im neuen Hieb zufügt worden sein , da CRUT erst nach den Baumarten kommt
            ' Insert Query der Tabelle 6 , Teilarbeitbasis zum clsDB.DBConnection2
            strsql = "SELECT IDHieb, IDBA, IDKollektiv FROM M2BaKollInfo " &
                    " WHERE (IDHieb = " & CStr(inthieb) & ") ;"
            ' The pair list is read again on a new reader because the first pass consumed the
            ' earlier one. This reader stays open for the whole insert loop below.
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2)
            reader = sqlCommand.ExecuteReader()
            ' An OleDb command on a connection with a pending transaction must have that
            ' transaction assigned, or ExecuteNonQuery throws. Setting it once covers every INSERT
            ' because sqlcmd is reused.
            sqlcmd.Transaction = oletrans
            ' When the target has no pairs at this point, nothing is inserted, and the else branch
            ' only closes the reader without committing.
            If reader.HasRows = True Then

                ' 6. Ebenen abbilden = Teilarbeitdaten
                strsql = "INSERT INTO M6Teilarbeit ( IDHieb, IDTeilarbeit, TeilarbeitArtID, LohnformID, EinsatzID, Flaechenanteil_pz," &
                " BegrenzungsartID, Begrenzung, BaID, LNK_pz, Rotte, UnternehmerZu_pz, MwSt_pz," &
                " ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh, ESTSeilVerdienstGrenze_EURh," &
                " ESTSeilGfaktArbeiter_CtMin, ESTSeilGfaktMS_CtMin, ESTSeilZeitgrad_pz, SeilZeitMietsatz_EURMAS, ZeitStckMaschineID, ZeitStckBezugID, ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ESTSockellohn_EURh, ESTZuschlagA_pz," &
                " ESTVorliefEntfIL_m, ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell," &
                " ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, ESTEntrindausserSaft_pz," &
                " ESTEntrindnachtraeglich_pz, ESTZuschlagSth_pz," &
                " SeilTarifID, SeilRueckEntf," &
                " SeilKorrFakt, SeilZuschlagAodArb, SeilZuschlagBodMS," &
                " StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, StckSachkosten, MwSt, StckDauer_h, ZeitFASproMAS, ZeitTarifID, ZeitEinheitID, ZeitAnzahl, ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, ZeitESTLohn_EURh, ZeitESTMSSatz_EURh," &
                " ZeitSonstKosten_EUR )" &
                " SELECT " & CStr(inthieb) & ", M6Teilarbeit.IDTeilarbeit, M6Teilarbeit.TeilarbeitArtID, M6Teilarbeit.LohnformID, M6Teilarbeit.EinsatzID, M6Teilarbeit.Flaechenanteil_pz," &
                " M6Teilarbeit.BegrenzungsartID, M6Teilarbeit.Begrenzung, M6Teilarbeit.BaID, M6Teilarbeit.LNK_pz, M6Teilarbeit.Rotte, M6Teilarbeit.UnternehmerZu_pz, M6Teilarbeit.MwSt_pz," &
                " M6Teilarbeit.ESTSeilZeitWerkzeug_EURh, M6Teilarbeit.ESTSeilGarantieLohn_EURh, M6Teilarbeit.ESTSeilVerdienstGrenze_EURh," &
                " M6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, M6Teilarbeit.ESTSeilGfaktMS_CtMin, M6Teilarbeit.ESTSeilZeitgrad_pz, M6Teilarbeit.SeilZeitMietsatz_EURMAS, M6Teilarbeit.ZeitStckMaschineID, M6Teilarbeit.ZeitStckBezugID, M6Teilarbeit.ZeitStckBezug_Wert, M6Teilarbeit.ZeitStckZuschlag_pz, M6Teilarbeit.ESTSockellohn_EURh, M6Teilarbeit.ESTZuschlagA_pz," &
                " M6Teilarbeit.ESTVorliefEntfIL_m, M6Teilarbeit.ESTVorliefEntfIS_m, M6Teilarbeit.ESTStosslaengeIS_m, M6Teilarbeit.ESTEntrindetManuell," &
                " M6Teilarbeit.ESTEntrindAbKlasseID, M6Teilarbeit.ESTEntrindimSaft_pz, M6Teilarbeit.ESTEntrindausserSaft_pz," &
                " M6Teilarbeit.ESTEntrindnachtraeglich_pz, M6Teilarbeit.ESTZuschlagSth_pz," &
                " M6Teilarbeit.SeilTarifID, M6Teilarbeit.SeilRueckEntf," &
                " M6Teilarbeit.SeilKorrFakt, M6Teilarbeit.SeilZuschlagAodArb, M6Teilarbeit.SeilZuschlagBodMS," &
                " M6Teilarbeit.StckTarifID, M6Teilarbeit.StckEinheitID, M6Teilarbeit.StckAnzahl, M6Teilarbeit.StckLohnKosten, M6Teilarbeit.StckSachkosten, M6Teilarbeit.MwSt, M6Teilarbeit.StckDauer_h, M6Teilarbeit.ZeitFASproMAS, M6Teilarbeit.ZeitTarifID, M6Teilarbeit.ZeitEinheitID, M6Teilarbeit.ZeitAnzahl, M6Teilarbeit.ZeitLeistungMaschine, M6Teilarbeit.ZeitArbZeit, M6Teilarbeit.ZeitMSZeit, M6Teilarbeit.ZeitESTLohn_EURh, M6Teilarbeit.ZeitESTMSSatz_EURh," &
                " M6Teilarbeit.ZeitSonstKosten_EUR" &
                " FROM M6Teilarbeit" &
                " WHERE ((M6Teilarbeit.IDHieb) = " & CStr(intquelle) & ") ;"
                ' M6Teilarbeit, M6ESTStuecksaetze and M4EnergieHolzNutzung are filtered by IDHieb
                ' alone, so they are copied once for the whole harvest before the per-pair loop.
                ' This also puts the Teilarbeit rows in place before M6TeilarbeitLos and the
                ' M6Zuschlag tables copy the same IDTeilarbeit values.
                sqlcmd.CommandText = strsql
                sqlcmd.ExecuteNonQuery()

                strsql = "INSERT INTO M6ESTStuecksaetze ( IDHieb, IDTeilarbeit, KostenartID, EinheitID, AnzahlEinheit, LohnKosten, Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz )" &
                " SELECT " & CStr(inthieb) & ", M6ESTStuecksaetze.IDTeilarbeit, M6ESTStuecksaetze.KostenartID, M6ESTStuecksaetze.EinheitID, M6ESTStuecksaetze.AnzahlEinheit, M6ESTStuecksaetze.LohnKosten, M6ESTStuecksaetze.Sachkosten, M6ESTStuecksaetze.Zuschlag_pz, M6ESTStuecksaetze.MwSt, M6ESTStuecksaetze.MwSt_pz, M6ESTStuecksaetze.Dauer_h, M6ESTStuecksaetze.Rotte, M6ESTStuecksaetze.LNK_pz" &
                " FROM M6ESTStuecksaetze" &
                " WHERE ((M6ESTStuecksaetze.IDHieb) = " & CStr(intquelle) & ") ;"
                sqlcmd.CommandText = strsql
                ' Piece-rate rows keep the model's IDTeilarbeit, matching the Teilarbeit rows just
                ' inserted.
                sqlcmd.ExecuteNonQuery()

                ' 4. Ebenen abbilden = EnergieholzNutzung
                strsql = "INSERT INTO M4EnergieHolzNutzung ( IDHieb, IDBaGr, DerbholzNutz_pz, ReisigNutz_pz, Dmax_cmmR )" &
                    " SELECT " & CStr(inthieb) & ", M4EnergieHolzNutzung.IDBaGr, M4EnergieHolzNutzung.DerbholzNutz_pz, M4EnergieHolzNutzung.ReisigNutz_pz, M4EnergieHolzNutzung.Dmax_cmmR" &
                    " FROM M4EnergieHolzNutzung" &
                    " WHERE ((M4EnergieHolzNutzung.IDHieb) = " & CStr(intquelle) & ") ;"
                sqlcmd.CommandText = strsql
                ' Energy-wood use is keyed by species group IDBaGr and copied for every group in
                ' the model, independent of which species the target has.
                sqlcmd.ExecuteNonQuery()

                ' lstBaKopiert remembers which species have already had their species-level
                ' surcharges copied; it is checked near the end of each loop pass.
                Dim lstBaKopiert As New List(Of Integer)
                ' Each pass copies one species/collective pair from the model. All INSERTs in the
                ' loop filter on source harvest, IDBa and IDKollektiv, so a pair missing in the
                ' model simply inserts no rows.
                While reader.Read() = True
                    intBA = reader.GetValue(1)
                    intKoll = reader.GetValue(2)
                    ' Hier können nun endlich die GueteBHD kopiert werden aus dem Modell in den zum Hieb bereits ausgewählten Baumarten und Kollektiven
                    ' 3. GuteBHD
                    strsql = "INSERT INTO M3GueteBHD ( IDHieb, IDBa, IDKollektiv, IDBHD, IDHerkunft, IDGQual )" &
                        " SELECT " & CStr(inthieb) & ", M3GueteBHD.IDBa, M3GueteBHD.IDKollektiv, M3GueteBHD.IDBHD, M3GueteBHD.IDHerkunft, M3GueteBHD.IDGQual" &
                        " FROM M3GueteBHD" &
                        " WHERE ((M3GueteBHD.IDHieb = " & CStr(intquelle) & ") AND (M3GueteBHD.IDBa= " & CStr(intBA) & ") AND (M3GueteBHD.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    ' M3GueteBHD is copied first for the pair; M3GueteStamm and M3GueteIL follow
                    ' for the same pair with IDBHD and quality IDs kept as in the model.
                    sqlcmd.ExecuteNonQuery()

                    '5. Ebenen abbilden = M3GueteStamm
                    strsql = "INSERT INTO M3GueteStamm ( IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll, StammAnt_pz, GueteID1, Laenge1_m, " &
                        "GueteID2, Laenge2_m, GueteID3 )" &
                        " SELECT  " & CStr(inthieb) & ",  M3GueteStamm.IDBa, M3GueteStamm.IDKollektiv, M3GueteStamm.IDBHD, M3GueteStamm.IDGueteKoll, M3GueteStamm.StammAnt_pz, M3GueteStamm.GueteID1, M3GueteStamm.Laenge1_m, " &
                        "M3GueteStamm.GueteID2, M3GueteStamm.Laenge2_m, M3GueteStamm.GueteID3" &
                        " FROM M3GueteStamm" &
                        " WHERE ((M3GueteStamm.IDHieb = " & CStr(intquelle) & ") AND (M3GueteStamm.IDBa= " & CStr(intBA) & ") AND (M3GueteStamm.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    'Insert MIL = (IDHieb, IDBa , IDKollektiv, IDGuete, StammAnt_pz, IDHerkunft, IDGQual)
                    strsql = "INSERT INTO M3GueteIL ( IDHieb, IDBa, IDKollektiv, IDGuete, StammAnt_pz, IDHerkunft, IDGQual )" &
                    " SELECT  " & CStr(inthieb) & ", M3GueteIL.IDBa, M3GueteIL.IDKollektiv, M3GueteIL.IDGuete, M3GueteIL.StammAnt_pz, M3GueteIL.IDHerkunft, M3GueteIL.IDGQual" &
                    " FROM M3GueteIL" &
                    " WHERE ((M3GueteIL.IDHieb = " & CStr(intquelle) & ") AND (M3GueteIL.IDBa= " & CStr(intBA) & ") AND (M3GueteIL.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    ' Weitere Daten der Pkt 3 und 4 Ebene können nur in eine Baumart ohne Gütedaten und ohne Lose kopiert werden.
                    ' 3. Daten zu Lose und Loswerte
                    If clsGlobal.flagDBVersion82andHigher Then
                        ' The two statements differ only in the Energieholzlos column, which is
                        ' copied only when clsGlobal.flagDBVersion82andHigher is set; otherwise it
                        ' is left out of both column lists.
                        strsql = "INSERT INTO M4Los ( IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, Prioritaet, GuetevonID, " _
                                & "GueteBisID, NaechstAbschnittGute, Energieholzlos, Klammerstamm, Baumfallende, " _
                                & "KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezGrID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm, " _
                                & "LaengeRund_m, BHDMin_cm, BHDMax_cm, DmDzmRind, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, " _
                                & "Entrindet, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, EinheitMengeID, MengeMin, MengeMax, IDSortiment )" _
                            & " SELECT " & CStr(inthieb) & ", M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, M4Los.Prioritaet," _
                                & " M4Los.GuetevonID, M4Los.GueteBisID, M4Los.NaechstAbschnittGute, M4Los.Energieholzlos, M4Los.Klammerstamm, M4Los.Baumfallende," _
                                & " M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm," _
                                & " M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm," _
                                & " M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm," _
                                & " M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment" _
                            & " FROM M4Los" &
                            " WHERE ((M4Los.IDHieb = " & CStr(intquelle) & ") AND (M4Los.IDBa= " & CStr(intBA) & ") AND (M4Los.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    Else
                        strsql = "INSERT INTO M4Los ( IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, Prioritaet, GuetevonID, " _
                                & "GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " _
                                & "KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezGrID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm, " _
                                & "LaengeRund_m, BHDMin_cm, BHDMax_cm, DmDzmRind, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, " _
                                & "Entrindet, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, EinheitMengeID, MengeMin, MengeMax, IDSortiment )" _
                            & " SELECT " & CStr(inthieb) & ", M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, M4Los.Prioritaet," _
                                & " M4Los.GuetevonID, M4Los.GueteBisID, M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, M4Los.Baumfallende," _
                                & " M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm," _
                                & " M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm," _
                                & " M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm," _
                                & " M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment" _
                            & " FROM M4Los" &
                            " WHERE ((M4Los.IDHieb = " & CStr(intquelle) & ") AND (M4Los.IDBa= " & CStr(intBA) & ") AND (M4Los.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    End If
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    '6. Ebenen abbilden = M5Holzpreise mit Kaeufer
                    strsql = "INSERT INTO M5Holzpreise ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Sortiment, Kaeufer, EinheitMengeID, EinheitErloesID, FlagDPreis," _
                        & " Dpreis, Skonto_pz, MwSt_pz, Vol_EfmoR, Vol_EfmmR, IDPreis )" _
                    & " SELECT " & CStr(inthieb) & ", M5Holzpreise.IDBa, M5Holzpreise.IDKollektiv, M5Holzpreise.IDLosNr, M5Holzpreise.IDGuete, M5Holzpreise.Sortiment, M5Holzpreise.Kaeufer, M5Holzpreise.EinheitMengeID, M5Holzpreise.EinheitErloesID, M5Holzpreise.FlagDPreis," _
                            & " M5Holzpreise.Dpreis, M5Holzpreise.Skonto_pz, M5Holzpreise.MwSt_pz, M5Holzpreise.Vol_EfmoR, M5Holzpreise.Vol_EfmmR, M5Holzpreise.IDPreis" _
                        & " FROM M5Holzpreise" &
                        " WHERE ((M5Holzpreise.IDHieb = " & CStr(intquelle) & ") AND (M5Holzpreise.IDBa= " & CStr(intBA) & ") AND (M5Holzpreise.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    ' Price, lot-value and surcharge rows keep IDLosNr and IDGuete unchanged, so
                    ' they line up with the M4Los rows inserted for the same pair just before.
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    strsql = "INSERT INTO M5KLPreise ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID, Vol_EfmoR, Vol_EfmmR, Preis )" &
                    " SELECT " & CStr(inthieb) & ", M5KLPreise.IDBa, M5KLPreise.IDKollektiv, M5KLPreise.IDLosNr, M5KLPreise.IDGuete, M5KLPreise.HKSKlID, M5KLPreise.Vol_EfmoR, M5KLPreise.Vol_EfmmR, M5KLPreise.Preis" &
                    " FROM M5KLPreise" &
                    " WHERE ((M5KLPreise.IDHieb = " & CStr(intquelle) & ") AND (M5KLPreise.IDBa= " & CStr(intBA) & ") AND (M5KLPreise.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    strsql = "INSERT INTO M5LosWert ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Laenge_cm, Dmin_mm, Dmax_mm, WertOptimierung )" &
                    " SELECT " & CStr(inthieb) & ", M5LosWert.IDBa, M5LosWert.IDKollektiv, M5LosWert.IDLosNr, M5LosWert.IDGuete, M5LosWert.Laenge_cm, M5LosWert.Dmin_mm, M5LosWert.Dmax_mm, M5LosWert.WertOptimierung" &
                   " FROM M5LosWert" &
                    " WHERE ((M5LosWert.IDHieb = " & CStr(intquelle) & ") AND (M5LosWert.IDBa= " & CStr(intBA) & ") AND (M5LosWert.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    ' ZuAbchl. / Bogenabschlag und Raebezogen
                    strsql = "INSERT INTO M5ZuAbschlag ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, IDZuAb, Abschlag )" &
                    " SELECT " & CStr(inthieb) & ", M5ZuAbschlag.IDBa, M5ZuAbschlag.IDKollektiv, M5ZuAbschlag.IDLosNr, M5ZuAbschlag.IDGuete, M5ZuAbschlag.IDZuAb, M5ZuAbschlag.Abschlag" &
                    " FROM M5ZuAbschlag" &
                    " WHERE ((M5ZuAbschlag.IDHieb = " & CStr(intquelle) & ") AND (M5ZuAbschlag.IDBa= " & CStr(intBA) & ") AND (M5ZuAbschlag.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    sqlcmd.ExecuteNonQuery()

                    'Verknüfung der los- bzw baumartbezogen angezeigten M6Teilarbeit mit M5 bzw besonders M3 UswahlLoseMenue
                    strsql = "INSERT INTO M6TeilarbeitLos ( IDHieb, IDTeilarbeit, IDBa, IDKollektiv, IDLosNr )" &
                    " SELECT " & CStr(inthieb) & ", M6TeilarbeitLos.IDTeilarbeit, M6TeilarbeitLos.IDBa, M6TeilarbeitLos.IDKollektiv, M6TeilarbeitLos.IDLosNr" &
                    " FROM M6TeilarbeitLos" &
                    " WHERE ((M6TeilarbeitLos.IDHieb = " & CStr(intquelle) & ") AND (M6TeilarbeitLos.IDBa = " & CStr(intBA) & ") AND (M6TeilarbeitLos.IDKollektiv = " & CStr(intKoll) & ")) ;"
                    sqlcmd.CommandText = strsql
                    ' Link rows keep the model's IDTeilarbeit and IDLosNr, so they connect the
                    ' copied partial-work rows to the copied lots of this pair.
                    sqlcmd.ExecuteNonQuery()

                    ' Änderungen M6 2011/3
                    ' Baumart-bezogene Zuschläge nur einmal je Baumart kopieren
                    If Not lstBaKopiert.Contains(intBA) Then

                        ' M6ZuschlagBaumESTuKSV and M6ZuschlagBaumWV are filtered by species only,
                        ' so copying them once per collective would insert the same rows again.
                        ' For example, target pairs (BA 5, Koll 1) and (BA 5, Koll 2) copy the
                        ' per-pair tables twice, but these two tables only on the first pass for
                        ' BA 5.
                        strsql = "INSERT INTO M6ZuschlagBaumESTuKSV ( IDHieb, IDTeilarbeit, IDBa, Entrindet, Hoehenstufe, SummeZuschlagB )" &
                        " SELECT " & CStr(inthieb) & ", M6ZuschlagBaumESTuKSV.IDTeilarbeit, M6ZuschlagBaumESTuKSV.IDBa, M6ZuschlagBaumESTuKSV.Entrindet, M6ZuschlagBaumESTuKSV.Hoehenstufe, M6ZuschlagBaumESTuKSV.SummeZuschlagB" &
                        " FROM M6ZuschlagBaumESTuKSV" &
                        " WHERE ((M6ZuschlagBaumESTuKSV.IDHieb = " & CStr(intquelle) & ") AND (M6ZuschlagBaumESTuKSV.IDBa= " & CStr(intBA) & ")) ;"
                        sqlcmd.CommandText = strsql
                        sqlcmd.ExecuteNonQuery()

                        ' KW LM                                                                                    M6ZuschlagBaumWV
                        strsql = "INSERT INTO M6ZuschlagBaumWV ( IDHieb, IDTeilarbeit, IDBa, Kurzholz, Vermessen )" &
                            " SELECT " & CStr(inthieb) & ", M6ZuschlagBaumWV.IDTeilarbeit, M6ZuschlagBaumWV.IDBa, " &
                                        " M6ZuschlagBaumWV.Kurzholz, M6ZuschlagBaumWV.Vermessen" &
                            " FROM M6ZuschlagBaumWV" &
                            " WHERE ((M6ZuschlagBaumWV.IDHieb = " & CStr(intquelle) & ") AND (M6ZuschlagBaumWV.IDBa = " & CStr(intBA) & ")) ;"
                        sqlcmd.CommandText = strsql
                        sqlcmd.ExecuteNonQuery()
                        ' The species is added only after both surcharge inserts ran, so later
                        ' passes with another collective of the same species skip them.
                        lstBaKopiert.Add(intBA)
                    End If



                End While
                ' The DBConnection2 reader is closed before Commit makes every INSERT since
                ' BeginTransaction permanent together. After Commit the transaction's Connection
                ' is Nothing, so the rollback check in Finally skips it.
                reader.Close()
                oletrans.Commit()

                ' Refresh von Grid-Gütedaten und Energieholzauschnitt
                loadBHDH()
                ' The grids are reloaded only on the committed path; the empty-pair path below
                ' skips reloading.
                ugrGute.Refresh()
                loadEnergieholz()
                loadLos()
            Else
                ' Nothing was inserted on this path, and the transaction is neither committed nor
                ' rolled back here.
                reader.Close()

            End If
            ' This point is reached after a commit or after the empty-pair path, but not after any
            ' Exit Sub or exception. The entry marker 2 is stored both in the field and, through
            ' setEinKZ, for inthieb, and blnedit is cleared.
            inteinkz = 2                                                    ' Einfügung bei erstem Erreichen der Güte
            setEinKZ(inthieb, 2)
            blnedit = False

        Catch ex As Exception
            ' The error text is shown, then Rollback undoes every INSERT of this run. Afterwards
            ' Connection is Nothing, so Finally does not roll back a second time.
            MsgBox(ex.Message)
            oletrans.Rollback()         ' Kein Commit, wenn Fehler aufgetreten ist! 
        Finally
            ' Finally also runs on every Exit Sub above, so the pair reader is closed and a
            ' transaction left open on those paths is rolled back.
            If oletrans.Connection IsNot Nothing Then oletrans.Rollback()
            If Not reader.IsClosed Then
                reader.Close()                                              ' Schließen, wenn ! 
            End If
        End Try

    End Sub

End Class
