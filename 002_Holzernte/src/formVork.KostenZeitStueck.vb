' Copies the work-step form's input controls into two cost objects: cKostenZeit for time-based
' costs and cKostenStueck for piece-rate costs. For each field, the source control depends on
' which group box is visible (piece-rate, EST, Sachkosten, DuV, contractor). Choosing a machine in
' the piece-rate group reloads the lot data, fills cKostenStueck and lets M6Plausi.Leistung write
' calculated costs back into the form. Other handlers keep the SQL fragments strLbaub and strLBHD
' and the flag blnBegr in step with the species and diameter restrictions, enable inputs that fit
' the chosen tariff, lock the page while tariff info is shown, and load model hiebs. These
' handlers share DBConnection1, the dataset dsvork and form fields such as inthieb, intchecked and
' strsql.
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    'Modell


#Region "Kosten in clsKosten.clsZeit und clsKosten.clsStück übertragen"

    ''' <summary>
    ''' Fills cKostenZeit from whichever wage mode is shown: grpStckLohn visible selects the
    ''' piece-rate controls for machine, reference unit and surcharge; otherwise the time-wage
    ''' controls are used. Anzahl and BezugWert are reset to 0 and MotormanuellID is fixed at 0 on
    ''' every call. An exception is shown in a message box, and the assignments made before it stay
    ''' in the object.
    ''' </summary>
    Private Sub loadclscKostenZeit()

        Try
            With cKostenZeit
                .Anzahl = 0

                ' Piece-rate visibility is tested again for the wage block further down, and there
                ' it takes precedence over grpEST.
                If grpStckLohn.Visible = True Then
                    'Dübel und Verriegeln liegen in grpStckLohn vor

                    'allgemeine Maschinenpreisgruppe
                    .MaschineName = ucbStMasch.Value
                    'allgemeine Tarifzuordnung

                    If Not ucbStTarif.ActiveRow Is Nothing Then
                        ' The reference unit comes from the selected tariff row's EinheitBezugID
                        ' cell; with no active row 0 is stored.
                        .BezugsEinheitID = ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value
                    Else
                        .BezugsEinheitID = 0
                    End If

                    'allgemeines Feld Zuschlag_pz
                    .Zuschlag_pz = nudStZuAbschl.Value
                Else
                    'Zeitlohn, EST und Seilzug

                    'allgemeine Maschinenpreisgruppe
                    .MaschineName = ucbMasch.Value

                    'allgemeine Tarifzuordnung
                    If Not ucbLZ.ActiveRow Is Nothing Then
                        .BezugsEinheitID = ucbLZ.ActiveRow.Cells("EinheitBezugID").Value
                    Else
                        .BezugsEinheitID = 0
                    End If

                    'allgemeines Feld Zuschlag_pz
                    .Zuschlag_pz = nudLZuAb.Value
                End If
                'Feld BezugWert
                .BezugWert = 0

                'allgemeine Feld EinheitID
                If IsNothing(ucbLEH.Value) Then
                    .EinheitID = 0
                Else
                    ' The unit is read from ucbLEH in both wage modes.
                    .EinheitID = ucbLEH.Value
                End If

                'allgemeines Feld Gruppengroesse
                If grpDuV.Visible = True Then
                    'DuV 
                    .Gruppengroesse = nudStGrp.Value
                Else
                    'Rotte
                    .Gruppengroesse = nudGruppe.Value
                End If


                'allgemeines Feld FASproMAS
                .FASproMAS = nudFaktMas.Value

                'allgemeines Feld LeistungMaschiene
                If IsNothing(ucbArbeiter.Value) Then
                    .LeistungMaschine = 0
                Else
                    ' The machine performance is stored only when ucbArbeiter has a value, but the
                    ' value itself is read from ucbAnzahl.
                    .LeistungMaschine = ucbAnzahl.Value
                End If


                ' Wage fields come from one of three sources in this order of precedence:
                ' piece-rate (hourly wage set to 1, surcharge from nudStLNK), EST (wage from the
                ' text of ucbLohnEST), or the general time-wage controls.
                If grpStckLohn.Visible = True Then
                    .Lohn_EURh = 1
                    .LohnNebenKosten_pz = nudStLNK.Value
                ElseIf grpEST.Visible = True Then
                    ' die 3 Eingabefelder des Stückgelohnten EST
                    .Lohn_EURh = ucbLohnEST.Text
                    .LohnNebenKosten_pz = nudESTLNKPZ.Value
                Else
                    'allgemeines Feld Lohn_EURh
                    .Lohn_EURh = ucbLohn.Text
                    .LohnNebenKosten_pz = nudLNKPZ.Value
                End If

                'allgemeines Feld MietsatzMaschine_EURpMas
                If grpSachMot.Visible = True Then
                    ' The machine rate is read from the text of ucbZTMietsatz when grpSachMot is
                    ' shown, otherwise from uneMietsatz.
                    .MietsatzMaschine_EURpMas = ucbZTMietsatz.Text

                Else
                    'neues Feld uneMietsatz
                    .MietsatzMaschine_EURpMas = uneMietsatz.Value
                End If

                'allgemeines Feld MotormanuellID
                'wird nicht mehr benötigt
                .MotormanuellID = 0

                ' allgemeine Felder Werkzeug_EURh und MotorsaegeSatz_EURh
                If grpEST.Visible = True Then
                    ' Tool factor and chainsaw rate follow grpEST visibility alone, independent of
                    ' the wage branch chosen above.
                    .Werkzeug_EURh = uneESTWZGFakt.Value
                    .MotorsaegeSatz_EURh = uneESTMSSatz.Value
                Else
                    .Werkzeug_EURh = uneWZGFakt.Value
                    .MotorsaegeSatz_EURh = uneMSSatz.Value
                End If


                'allgemeines Feld SonstigeKosten_EUR
                .SonstigeKosten_EUR = nudSoKo.Value


                'allgemeines Feld TarifID
                If ucbLZ.ActiveRow Is Nothing Then
                    ' TarifID is taken from ucbLZ in both modes, while BezugsEinheitID in
                    ' piece-rate mode came from ucbStTarif.
                    .TarifID = 0
                Else
                    .TarifID = ucbLZ.ActiveRow.Cells("IDTarifNr").Value
                End If

                'allgemeines Feld ZeitbedarfArbeiter 
                If IsNothing(ucbArbeiter.Value) Then
                    .ZeitbedarfArbeiter = 0
                Else
                    .ZeitbedarfArbeiter = ucbArbeiter.Value
                End If

                'allgemeines Feld ZeitbedarfMotorsaege
                .ZeitbedarfMotorsaege = uneMS.Value


                'allgemeinse Feld ZuschlagUnternehmer_pz
                .ZuschlagUnternehmer_pz = nudUZ.Value
            End With

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    'Sollte Tarif verfügbar sein, dann selektierte Daten in clsKostenStück übertragen
    Private Sub ucbStMasch_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbStMasch.AfterCloseUp

        'Lohnkosten, Maschinenanteil und Sachkosten auf den Oberflächen eintragen
        Dim singLohnkost, singMktatz, singSachkost As Single
        Dim blnFAS As Boolean

        ' With a machine ID above 0, the handler refreshes cTeilarbeit from the form, reads the
        ' lots of hieb inthieb into it and computes piece sizes. If a tariff is selected, it then
        ' either computes costs or clears them. The three Single variables and blnFAS are passed
        ' to M6Plausi.Leistung, and the Single values are read back afterwards.
        If Not ucbStMasch.ActiveRow Is Nothing Then
            If CInt(ucbStMasch.ActiveRow.Cells("IDMasch").Value) > 0 Then
                ' loadclsTeilarbeit runs first so that cTeilarbeit holds the current form values
                ' before ReadM6TeilarbeitLos and BerechneStueckmasse are given it.
                Me.loadclsTeilarbeit()

                clsDB.ReadM6TeilarbeitLos(inthieb, cTeilarbeit)
                clsM6.BerechneStueckmasse(inthieb, cTeilarbeit)

                If Not ucbStTarif.ActiveRow Is Nothing Then
                    ' Not applies only to the first comparison, so costs are computed when the
                    ' reference unit is not 3 and the tariff ID is above 0. Example: unit 1 with
                    ' tariff 5 computes; unit 3 with any tariff, or any unit with tariff 0, clears
                    ' both cost fields.
                    If Not (CInt(ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value) = 3) _
                       And (CInt(ucbStTarif.ActiveRow.Cells("IDTarifNr").Value) > 0) Then
                        ' cKostenStueck is filled from the form before Leistung reads it.
                        Call loadclscKostenStueck()

                        ' Berechne Leistung
                        M6Plausi.Leistung(cKostenStueck, singLohnkost, singMktatz, singSachkost, blnFAS)
                        'Kalkulation
                        If ucbStLK.Visible = True Then
                            ' When the wage combo is shown, the computed wage goes into ucbStLK
                            ' and the machine share into uneStSachkost.
                            If Not IsDBNull(singLohnkost) Then ucbStLK.Value = singLohnkost
                            If Not IsDBNull(singMktatz) Then uneStSachkost.Value = singMktatz

                        Else
                            If Not IsDBNull(singSachkost) Then
                            End If

                        End If
                    Else
                        ' Without a usable tariff both piece-rate cost fields become 0, and
                        ' loadclscKostenStueck later reads these zeros.
                        ucbStLK.Value = 0
                        uneStSachkost.Value = 0
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills cKostenStueck for piece-rate costing. Machine, reference unit, surcharge and group
    ''' size are written only when their group is visible; otherwise they keep values from earlier
    ''' calls. Duration, unit, wage costs, VAT, tariff, material costs and surcharges are written on
    ''' every call.
    ''' </summary>
    Private Sub loadclscKostenStueck()

        Try

            With cKostenStueck

                If grpStckLohn.Visible = True Then
                    'allgemeine Maschinenpreisgruppe
                    .MaschineName = ucbStMasch.Value


                    'allgemeine Tarifzuordnung

                    If Not ucbStTarif.ActiveRow Is Nothing Then
                        .BezugsEinheitID = ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value
                    Else
                        .BezugsEinheitID = 0
                    End If


                    'allgemeines Feld Zuschlag_pz
                    .Zuschlag_pz = nudStZuAbschl.Value
                End If


                'allgemeines Feld Dauer_h
                .Dauer_h = nudDauer.Value


                'allgemeine Feld EinheitID
                If IsNothing(ucbStEh.Value) Then
                    .EinheitID = 0
                Else
                    .EinheitID = ucbStEh.Value
                End If

                'allgemeines Feld Gruppengroesse
                If grpDuV.Visible = True Then
                    .Gruppengroesse = nudStGrp.Value
                End If


                'allgemeines Feld LohnKosten
                If IsNothing(ucbStLK.Value) Then
                    .LohnKosten = 0
                Else
                    .LohnKosten = ucbStLK.Value
                End If


                ' allgemeine Felder für Unternehmer und Mittelspann EST
                If grpUnternehmer.Visible = True Then
                    If cbUMwSt.Checked = True Then
                        ' intchecked is a form-level field that ends up in MwSteuerID. Its value
                        ' is intTrue or intFalse, taken from cbUMwSt for the contractor group and
                        ' from cbMwSt otherwise.
                        intchecked = intTrue
                    Else
                        intchecked = intFalse
                    End If

                    'neues Feld uneMWST
                    .MwSteuer_pz = uneMWST.Value

                Else
                    'Neues Feld ucbStMWST
                    If cbMwSt.Checked = True Then
                        intchecked = intTrue
                    Else
                        intchecked = intFalse
                    End If

                    ' The VAT rate from ucbStMwSt falls back to 0 when the combo holds DBNull.
                    If Not IsDBNull(ucbStMwSt.Value) Then
                        .MwSteuer_pz = ucbStMwSt.Value
                    Else
                        .MwSteuer_pz = 0
                    End If


                End If
                ' MwSteuerID receives the check-box flag computed in whichever branch ran above.
                .MwSteuerID = intchecked



                'allgemeines Feld TarifID
                If ucbStTarif.ActiveRow Is Nothing Then
                    .TarifID = 0
                Else
                    .TarifID = ucbStTarif.ActiveRow.Cells("IDTarifNr").Value
                End If

                'allgemeines Feld Sachkosten
                If Not IsDBNull(uneStSachkost.Value) Then
                    ' Material costs are read from uneStSachkost, which ucbStMasch_AfterCloseUp
                    ' fills or sets to 0 after a machine is chosen.
                    .SachKosten = uneStSachkost.Value
                Else
                    .SachKosten = 0
                End If


                'allgemeinse Feld ZuschlagUnternehmer_pz
                .ZuschlagUnternehmer_pz = nudUZ.Value

                'allgemeines Feld LohnNebenKosten_pz
                .LohnNebenKosten_pz = nudStLNK.Value

            End With


        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

#End Region


#Region "Beeinflussung der Datentables nach der Auswahl weiterer Objekte"

    ''' <summary>
    ''' Rejects a new species restriction while lots with another IDBa are assigned to this hieb and
    ''' work step. The query checks the lots against the new selection; on a conflict intBaub, the
    ''' value held before the drop-down, is restored. The filter built below uses the restriction
    ''' that stands after the check.
    ''' </summary>
    Private Sub ucbBauB_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbBauB.AfterCloseUp
        'Auswahl Baumartgruppe (Nadelholz, Laubholz, Alle Baumarten) aktualisieren
        Try
            ' The connection is opened only when closed, so a connection already left open
            ' elsewhere is reused.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' inthieb and intTA are refreshed from the form so the query checks the current hieb
            ' and work step; intTA comes from the label text.
            inthieb = ucbHiebID.Value
            intTA = lblArbID.Text

            'vorhandene Lose, die nicht der Baumart-Begrenzung auf TA-Ebene entsprechen, prüfen 
            strsql = "SELECT IDHieb, IDTeilarbeit, IDBa " &
                     "FROM M6TeilarbeitLos " &
                     "WHERE (IDHieb = " & inthieb & " ) AND (IDTeilarbeit = " & intTA & " ) AND (IDBa <> " & CInt(ucbBauB.Value) & ") "
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                strmessage = "  Sie haben der Teilarbeit bereits Lose zugeordnet,  " &
                             vbCrLf &
                             "die nicht der aktuellen Baumart-Begrenzung entsprechen. " &
                             vbCrLf &
                             "  Bitte löschen Sie diese oben aus der Tabelle und " &
                             vbCrLf &
                             "     setzen die Begrenzung anschließend erneut!"
                msgbres = MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                'die Auswahl zurücksetzen
                ucbBauB.Value = intBaub
            End If

            ' -3 selects all species and leaves strLbaub empty. Any other value builds a filter on
            ' the restriction, e.g. 2 gives " AND (IDBa = 2) ".
            If CInt(ucbBauB.Value) = -3 Then
                strLbaub = ""
            Else
                strLbaub = " AND (IDBa = " & CInt(ucbBauB.Value).ToString & ") "
            End If

        Catch exc As Exception
            MsgBox(exc.Message)
        Finally
            ' The reader is closed in Finally, so DBConnection1, which stays open, can run the
            ' next command.
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The current restriction is stored before the list opens. AfterCloseUp checks the existing
    ''' lots against the new selection and restores this stored value if they conflict, so this
    ''' handler must run before every selection.
    ''' </summary>
    Private Sub ucbBauB_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ucbBauB.BeforeDropDown
        'aktuelle Baumartbegrenzung auf TA-Ebene zwischenpeichern
        intBaub = ucbBauB.Value
        'ätzend! Baumartwechsel bedeutet auch Minimum oder Maximum-Begrenzungen neu bewerten

        blnBegr = True
    End Sub

    ''' <summary>
    ''' On leaving the diameter field, blnBegr is set when ucbBegr selects a maximum (1) or minimum
    ''' (2) and cleared for any other value.
    ''' </summary>
    Private Sub nudBHD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBHD.Leave
        Select Case CInt(ucbBegr.Value)
            Case 1
                'Maximum wurde ausgesucht
                blnBegr = True
            Case 2
                'Minimum wurde ausgesucht
                blnBegr = True
            Case Else
                'keine Einschränkung
                blnBegr = False
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds strLBHD on each change. Example: maximum with 40 gives " AND (M4Los.BHDMax_cm &lt;=
    ''' 40) ". Minimum with 40 keeps lots whose BHDMin_cm is 0 or at least 40. Any other ucbBegr
    ''' value empties the fragment.
    ''' </summary>
    Private Sub nudBHD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBHD.ValueChanged
        'Einfluß der Auswahl zeigen
        Select Case CInt(ucbBegr.Value)
            Case 1
                'Maximum wurde ausgesucht
                strLBHD = " AND (M4Los.BHDMax_cm <= " & nudBHD.Value & ") "
            Case 2
                'Minimum wurde ausgesucht
                strLBHD = " AND ((M4Los.BHDMin_cm = 0) OR (M4Los.BHDMin_cm >= " & nudBHD.Value & ")) "
            Case Else
                'keine Einschränkung
                strLBHD = ""
        End Select
    End Sub

    ''' <summary>
    ''' Leaving the share field sets blnBegr unconditionally.
    ''' </summary>
    Private Sub nudFLAnt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFLAnt.Leave
        blnBegr = True
    End Sub

    ''' <summary>
    ''' Shows the tariff info panel and disables the page's buttons, grid and groups while it is
    ''' open. btnCloseTarifInfo_Click re-enables the same controls, so both lists must be changed
    ''' together when controls are added.
    ''' </summary>
    Private Sub btnStTarifInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStTarifInfo.Click
        btnStTarifInfo.Enabled = False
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
        grpTarifInfo.Visible = True
    End Sub

    ''' <summary>
    ''' Every listed control is enabled on close regardless of its state before the panel opened.
    ''' </summary>
    Private Sub btnCloseTarifInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTarifInfo.Click
        grpTarifInfo.Visible = False
        btnStTarifInfo.Enabled = True
        btnSavetbpgArbeit.Enabled = True
        btnDeltbpgArbeit.Enabled = True
        btnNewtbpgArbeit.Enabled = True
        ugrTA.Enabled = True
        btnVolInfotbpgArbeit.Enabled = True
        btnBertbpgArbeit.Enabled = True
        btnExceltbpgArbeit.Enabled = True
        btnPrinttbpgArbeit.Enabled = True
        grpSelArbeit.Enabled = True
        grpArbVerf.Enabled = True
        grpUmfang.Enabled = True
        grpEST.Enabled = True
        grpZeitlohn.Enabled = True
        grpStckLohn.Enabled = True
        grpRotte.Enabled = True
        grpUnternehmer.Enabled = True
    End Sub

    ''' <summary>
    ''' In cable-skidding mode all EST inputs are first disabled and their helper buttons hidden,
    ''' then some are re-enabled by work step and tariff. Work step 30 with tariff 10 enables nud30,
    ''' the tool factor and the cable button. Work step 30 with tariff 45 enables nudArbp and nudMSp
    ''' and shows btnAufarbVerm. Work step 30 with tariff 0 leaves everything disabled. Every other
    ''' combination enables nudArb and nudMSm.
    ''' </summary>
    Private Sub ucbTarif_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbTarif.ValueChanged
        'Liste aller Seilzug-Tarife für EST
        If grpSeilZu.Visible = True Then
            nud30.Enabled = False
            nudArb.Enabled = False
            nudArbp.Enabled = False
            nudMSm.Enabled = False
            nudMSp.Enabled = False
            lblESTWZGeldfakt.Enabled = False
            uneESTWZGFakt.Enabled = False
            btnSeilZuB.Visible = False
            btnAufarbVerm.Visible = False

            If CInt(ucbTA.Value) = 30 And CInt(ucbTarif.Value) = 10 Then
                'handelsübliches Rückeseil für EST
                nud30.Enabled = True
                btnSeilZuB.Visible = True
                lblESTWZGeldfakt.Enabled = True
                uneESTWZGFakt.Enabled = True
            ElseIf CInt(ucbTA.Value) = 30 And CInt(ucbTarif.Value) >= 40 Then
                'Aufarbeitung für EST
                nudArbp.Enabled = True
                nudMSp.Enabled = True
                btnAufarbVerm.Visible = True
            ElseIf Not (CInt(ucbTA.Value) = 30 And CInt(ucbTarif.Value) = 0) Then
                'Entasten für EST
                nudArb.Enabled = True
                nudMSm.Enabled = True
            End If
        End If

        'Aufarbeiten und Abziehen mit Entf und SeilKorr
        Select Case CInt(ucbTarif.Value)
            ' Tariffs 30 to 32 show the distance and cable-correction fields, and 20 to 25 show
            ' cable correction only. The 20 to 25 case does not touch lblEntf or nudEntf, so
            ' changing from 31 to 22 leaves the distance field visible.
            Case 30 To 32
                lblEntf.Visible = True
                nudEntf.Visible = True
                lblSeilKorr.Visible = True
                nudSeilKorr.Visible = True

            Case 20 To 25
                lblSeilKorr.Visible = True
                nudSeilKorr.Visible = True

            Case Else
                lblEntf.Visible = False
                nudEntf.Visible = False
                lblSeilKorr.Visible = False
                nudSeilKorr.Visible = False
        End Select

    End Sub

    'Hilfsfeld für Handentrindung aktivieren bzw. ausbilden
    Private Sub cbHandentr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbHandentr.CheckedChanged
        ' grpHand is shown exactly while cbHandentr is checked.
        If cbHandentr.Checked = True Then
            grpHand.Visible = True
        Else
            grpHand.Visible = False
        End If
    End Sub
#End Region

    'Sinn der Prozedur ist nochmalige MODELLvon Seilkraneinsatz usw. anzubieten
    Private Function loadModell() As Boolean
        ' Lists every hieb flagged Modell = intTrue in ucbModell, newest year and ID first, with
        ' IDHieb as both display and value. The function returns True on success and False after
        ' an exception has been shown. grpModellCopy becomes visible before the query runs, so it
        ' stays visible even when loading fails.
        Try
            loadModell = True
            grpModellCopy.Visible = True
            ' A previous load is cleared and its adapter disposed, because Fill would otherwise
            ' append rows to the existing Modell table.
            If dsvork.Tables.Contains("Modell") Then
                dsvork.Tables("Modell").Clear()
                daModellID.Dispose()
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            strsql = "SELECT Jahr, IDHieb, IDHerkunft, FaName, IDFBNummer, FbName, Hieb, Variante, VarInfo, EinKZ, " &
                                "Betriebsklasse, Distr, Abt, Be, Revier, Teilflaeche, IDKalkulationsart, DringID, NutzartID, " &
                                "Hiebsflaeche_ha, M2_ErhebungsArtID, M2_StichprobeFormID,M2_AnzProbe, M2_Groesse, M4_OptimierungsartID, " &
                                "M4_SortierungsartID, M4_EnergieHolzFlag, VerfahrensName, Modell, ModellHiebID, ModellKennung, " &
                                "ModellSortierung, SerieSortKZ" &
                                " FROM M1HiebID WHERE Modell =  " & intTrue &
                                " ORDER BY Jahr DESC , IDHieb DESC "
            ' The new adapter is kept in daModellID so the next call can dispose of it.
            daModellID = New OleDbDataAdapter(strsql, DBConnection1)
            daModellID.Fill(dsvork, "Modell")
            ucbModell.DataSource = dsvork.Tables("Modell")
            ucbModell.DisplayMember = "IDHieb"
            ucbModell.ValueMember = "IDHieb"

        Catch exc As Exception
            MsgBox(exc.Message)
            loadModell = False
        End Try

    End Function


End Class
