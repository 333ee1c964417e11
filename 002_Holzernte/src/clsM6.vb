''' <summary>
''' M6 Arbeitsverfahren: Kosten aller Teilarbeiten eines Hiebs aus ihren Tarifen (Zeitlohn,
''' Stücklohn, EST-Stücksätze, Seiltarife), Maschinen, Löhnen und Lohnnebenkosten. Die Kosten einer Teilarbeit
''' werden nach dem Volumen auf ihre Lose verteilt und als Zeilen in WORK.M6ResKosten geschrieben;
''' daraus entstehen HIEB.ResKostzeit und die Kosten je Baumart in ResBaHieb.
''' </summary>
Public Class clsM6

    ''' <summary>Fehlertexte des letzten StartM6-Laufs.</summary>
    Public arlFehlerListe As New ArrayList

    ''' <summary>
    ''' Decides whether StartM6 rebuilds the piece volumes from the model trees before each work
    ''' item is costed. It also picks which piece-volume table the rope tariffs read: the
    ''' pre-calculation one or the post-calculation one.
    ''' </summary>
    Private blnVorkalkulation As Boolean
    ''' <summary>
    ''' When set, StartM6 ends by showing every collected error text in one message box. When not
    ''' set, callers have to read arlFehlerListe themselves.
    ''' </summary>
    Private blnMeldung As Boolean
    ''' <summary>
    ''' Tariff lookup used by RechneTeilarbeit to fill worker, saw and machine times for time wages,
    ''' and wage and material rates for piece wages.
    ''' </summary>
    Private oPlausi As clsPlausiM6
    ' Volumen der Lose je Güteklasse aus den Erlösen (ResSorterloes) für die Verteilung der Kosten
    Private tblKlassen As DataTable

    ''' <summary>
    ''' Vorkalkulation: Stückmassen aus den Modellbäumen (M6Stueckmasse), sonst die der
    ''' Nachkalkulation (M6StueckmasseNK). MitMeldung: Fehler am Ende in einer MessageBox zeigen.
    ''' </summary>
    Public Sub New(ByVal Vorkalkulation As Boolean, ByVal MitMeldung As Boolean)
        blnVorkalkulation = Vorkalkulation
        blnMeldung = MitMeldung
        ' The check object gets the same pre/post-calculation switch, so tariff lookups and piece
        ' volumes come from the same basis.
        oPlausi = New clsPlausiM6(Vorkalkulation, False)
    End Sub

#Region "Berechnung"

    Public Sub StartM6(ByVal intHiebID As Integer)

        ' The list is cleared on every run, so after StartM6 it holds only this hearing's errors,
        ' and the message box does too.
        arlFehlerListe.Clear()
        Try
            ' Arbeitstabellen neu aufbauen: Lose mit Volumen (M6ResLos), Modellbäume (M6Modellbaum)
            DeleteTabelleWork("M6ResKosten")
            ' The work tables are emptied before they are refilled. InsertWorkM6ResKostenEST only
            ' appends rows, so the result tables would otherwise add up rows from earlier runs.
            DeleteTabelleWork("M6ResLos")
            DeleteTabelleWork("M6Modellbaum")
            ' The lots and model trees have to exist before the class table is read and before any
            ' work item is costed. GetLoseTeilarbeit, BerechneStueckmasse and the rope tariffs all
            ' read them.
            InsertM6ResLos(intHiebID)
            InsertM6BaumSortenDaten(intHiebID)
            ' Loaded once per run. GetKlassenAnteile filters this table for every lot and cost
            ' item, so it must be set before RechneTeilarbeit runs.
            tblKlassen = GetM6ResSorterloesByLosKlasse(intHiebID)

            ' A negative area from the lookup is clamped to 0, so the area given to each cost row
            ' is never negative.
            Dim sngHiebsflaeche_ha As Single = Math.Max(FnGetHiebsflaeche_ha(intHiebID), 0)

            For Each oTeilarbeit As clsTeilarbeit In GetM6Teilarbeiten(intHiebID)
                ' Each work item has its own Try. A failing item only adds an error line, and the
                ' remaining items are still costed and summed into the hearing results.
                Try
                    ReadM6TeilarbeitLos(intHiebID, oTeilarbeit)
                    ' Piece volumes are recomputed before costing because SeilWV and SeilWIND read
                    ' the total row that BerechneStueckmasse writes.
                    If blnVorkalkulation Then BerechneStueckmasse(intHiebID, oTeilarbeit)
                    RechneTeilarbeit(intHiebID, oTeilarbeit, sngHiebsflaeche_ha)
                Catch ex As Exception
                    arlFehlerListe.Add("M6; TeilarbeitNr = " & CStr(oTeilarbeit.ID) & ": " & ex.Message)
                End Try
            Next

            ' Ergebnisse je Teilarbeit, Tarif, Baumart und Kostenart in den Hieb übernehmen
            DeleteTabelleHieb("ResKostzeit", intHiebID)
            ' Runs only after all work items have written their rows to M6ResKosten, because the
            ' hearing totals are built from that table.
            InsertHiebResKostzeit(intHiebID, sngHiebsflaeche_ha)
            ' Erlöse und Kosten je Los, Sorte und Klasse
            DeleteTabelleHieb("ResKostenSorteKl", intHiebID)
            InsertHiebResKostenSorteKl(intHiebID)
            ' Erlöse und Kosten (Holz und Energieholz) je Baumart in ResBaHieb
            Dim arlBa As New ArrayList, arlErloes As New ArrayList, arlErloesEH As New ArrayList
            ' The three lists are filled in parallel. Index i gives the tree species with its
            ' timber and energy-wood revenue, so they must keep the same length and order.
            ReadResBaHiebRecords(intHiebID, arlBa, arlErloes, arlErloesEH)
            For i As Integer = 0 To arlBa.Count - 1
                ' GetResKostzeit is called twice per species, with False and with True. The two
                ' results go to the update as separate cost figures next to the two revenue
                ' figures.
                UpdateResBaHiebErloes(intHiebID, CShort(arlBa(i)), CSng(arlErloes(i)), CSng(arlErloesEH(i)), _
                                      GetResKostzeit(False, intHiebID, CShort(arlBa(i))), GetResKostzeit(True, intHiebID, CShort(arlBa(i))))
            Next
        Catch ex As Exception
            ' An error outside a single work item ends the run here, and the remaining hearing
            ' summaries are skipped. Rows already written stay in place.
            arlFehlerListe.Add("M6; Hieb " & CStr(intHiebID) & ": " & ex.Message)
        End Try

        ' Errors are collected during the whole run and shown at once only at the end, so one
        ' failure does not stop the rest of the calculation.
        If blnMeldung And arlFehlerListe.Count > 0 Then
            MsgBox(String.Join(vbNewLine, arlFehlerListe.ToArray), MsgBoxStyle.Exclamation, "Arbeitsverfahren (M6)")
        End If

    End Sub

    ''' <summary>
    ''' Kostenposten der Teilarbeit nach Lohnform bilden und auf ihre Lose verteilen.
    ''' Lohn (Kostenart 1) trägt bei Regie die Lohnnebenkosten, Sachkosten sind Kostenart 2;
    ''' Unternehmerkosten (Einsatzart 2) stellt InsertWorkM6ResKostenEST auf Kostenart 3 um.
    ''' </summary>
    Private Sub RechneTeilarbeit(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit, ByVal sngHiebsflaeche_ha As Single)

        ' The result always has at least one entry. GetLoseTeilarbeit adds an empty lot when none
        ' match, so flat costs still have a target.
        Dim arlLose As ArrayList = GetLoseTeilarbeit(intHiebID, oTeilarbeit)
        ' Flächenanteil 0 (nicht erfasst) gilt als ganzer Hieb
        Dim sngAnteilFlaeche As Single = IIf(oTeilarbeit.Flaechenanteil_pz > 0, oTeilarbeit.Flaechenanteil_pz / 100, 1)
        ' Volume handled by the work item. For example, lots of 100 and 50 Efm with a 40 % area
        ' share give 60 Efm. Every per-Efm rate and the lot shares below are based on this sum.
        Dim sngVolumen As Single = 0
        For Each oLos As clsM6Los In arlLose
            sngVolumen += oLos.SumVol_EfmoR * sngAnteilFlaeche
        Next
        ' Only deployment type 1 counts as own staff (Regie). Only then does Lohnposten add the
        ' wage overheads.
        Dim blnRegie As Boolean = (oTeilarbeit.EinsatzartID = 1)
        ' Collects wage and material items from the rope block and from the wage-form block. A
        ' rope work item can get items from both before they are all distributed together.
        Dim arlPosten As New ArrayList

        ' Runs before, and in addition to, the wage-form selection below. It does not replace it.
        If oTeilarbeit.TeilarbeitArtID = enuTeilarbeitArt.KombinierteSeillinienverfahren Then
            ' Seiltarife: Vorgabeminuten für Arbeiter und Motorsäge nach der Tarifart; Lohn mit dem
            ' Geldfaktor (Ct je Vorgabeminute), begrenzt durch Garantielohn und Verdienstgrenze;
            ' tatsächliche Zeit = Vorgabezeit / Zeitgrad.
            Dim sngArbMin, sngMSMin, sngBaeume As Single
            Dim oSeil As clsKosten.Seil
            ' The tariff number picks the method: 10 is KSV, 20–25 and 30–32 are WIND/MGV, and 40
            ' or more is WV. Any other number is reported and not costed.
            Select Case oTeilarbeit.TarifIDSeil
                Case 10
                    oSeil = SeilKSV(intHiebID, oTeilarbeit, arlLose, sngAnteilFlaeche, sngVolumen, sngArbMin, sngMSMin, sngBaeume)
                Case 20 To 25, 30 To 32
                    oSeil = SeilWIND(intHiebID, oTeilarbeit, arlLose, sngAnteilFlaeche, sngVolumen, sngArbMin, sngMSMin, sngBaeume)
                Case Is >= 40
                    oSeil = SeilWV(intHiebID, oTeilarbeit, arlLose, sngAnteilFlaeche, sngVolumen, sngArbMin, sngMSMin, sngBaeume)
                Case Else
                    arlFehlerListe.Add("M6; TeilarbeitNr = " & CStr(oTeilarbeit.ID) & ": Seillinientarif " & CStr(oTeilarbeit.TarifIDSeil) & " wird nicht berechnet.")
                    ' Leaving here also skips the wage-form items and the distribution, so no cost
                    ' row is written for this work item.
                    Exit Sub
            End Select
            ' A rope function returns Nothing when a tree or lot has no tariff value. The whole
            ' work item is then dropped with an error line.
            If oSeil Is Nothing Then
                arlFehlerListe.Add("M6; TeilarbeitNr = " & CStr(oTeilarbeit.ID) & ": kein Tarifwert im Seiltarif " & CStr(oTeilarbeit.TarifIDSeil))
                Exit Sub
            End If
            With oSeil
                ' Real crew hours are the standard minutes divided by the time grade. For example,
                ' 600 min at 120 % gives 10 h / 1.2 = 8.33 h. A time grade of 0 counts as 100 %.
                Dim sngStd As Single = sngArbMin / 60 / (IIf(.Zeitgrad_pz > 0, .Zeitgrad_pz, 100) / 100)
                ' The money factor is in cents per standard minute. For example, 600 min × 50 ct /
                ' 100 = 300 EUR.
                Dim sngLohn As Single = sngArbMin * .GeldFaktorArbeiter_CtMin / 100
                If .GarantieLohn_EURh > 0 Then sngLohn = Math.Max(sngLohn, sngStd * .GarantieLohn_EURh)
                ' The guaranteed wage raises the wage first, and the earnings limit then caps it.
                ' If both apply and conflict, the cap wins because it is applied last.
                If .VerdienstGrenze_EURh > 0 Then sngLohn = Math.Min(sngLohn, sngStd * .VerdienstGrenze_EURh)
                ' Duration is crew hours divided by group size, and a group size of 0 counts as 1.
                ' This duration also drives the machine rent below.
                Dim sngDauer_h As Single = sngStd / Math.Max(.Gruppengroesse, 1S)
                Dim oPosten As stcTeilarbeitResultat = NeuerPosten(oTeilarbeit, .Gruppengroesse, sngDauer_h, .MwSteuerID, .MwSteuer_pz, 0)
                oPosten.AnzahlBaumOderSorte = sngBaeume
                oPosten.ESTSeil_Vorgabezeit = sngArbMin
                oPosten.Zeitgrad_pz = .Zeitgrad_pz
                oPosten.KostenZeit_h = sngStd
                ' Effective hourly wage after the guarantee and the cap, or 0 when there are no
                ' hours, to avoid dividing by zero.
                oPosten.ESTSeilZeit_EUR_h = IIf(sngStd > 0, sngLohn / sngStd, 0)
                arlPosten.Add(Lohnposten(oPosten, sngLohn, .LohnNebenKosten_pz, blnRegie, sngStd))
                ' Material costs are motor-saw minutes times the saw factor in cents, plus tool
                ' cost per crew hour, plus machine rent for the duration.
                arlPosten.Add(Sachposten(oPosten, sngMSMin * .GeldFaktorMotorsaege_CtMin / 100 + sngStd * .Werkzeug_EURh + sngDauer_h * .MietsatzMaschine_EURpMas))
            End With
        End If

        ' Wage form 1 is time wage, 2 is piece wage and 3 is EST piece rates. Any other value adds
        ' no items here, but rope items from above are still distributed.
        Select Case oTeilarbeit.LohnformID
            Case 1 ' Zeitlohn
                Dim oZeit As New clsKosten.Zeit(oTeilarbeit)
                ReadM6TeilarbeitZeit(intHiebID, oZeit)
                ' Tariff times are only looked up when a tariff is set and the reference unit is
                ' not 3. Otherwise the times already stored on the work item are used unchanged.
                If oZeit.TarifID > 0 And oZeit.BezugsEinheitID <> 3 Then
                    Dim sngArbeiter, sngMotorsaege, sngLeistung As Single
                    Dim blnFehler As Boolean
                    ' Fills the worker and saw hours per Efm and the machine output through its
                    ' ByRef arguments. If the error flag is set, the stored values are kept and
                    ' only an error line is added.
                    oPlausi.Leistung(oZeit, sngArbeiter, sngMotorsaege, sngLeistung, blnFehler)
                    If blnFehler Then
                        arlFehlerListe.Add("M6; TeilarbeitNr = " & CStr(oTeilarbeit.ID) & ": kein Tarifwert im Zeittarif " & CStr(oZeit.TarifID))
                    ElseIf oZeit.MotormanuellID = -1 Then
                        oZeit.LeistungMaschine = sngLeistung
                    Else
                        oZeit.ZeitbedarfArbeiter = sngArbeiter
                        oZeit.ZeitbedarfMotorsaege = sngMotorsaege
                    End If
                    ' Writes the values back to the work item table. This also happens after a
                    ' failed tariff lookup, and then the unchanged values are written.
                    UpdateM6Teilarbeit(intHiebID, oZeit)
                End If
                With oZeit
                    ' Zeiten in Std/Efm, Leistung der Maschine in Efm je Maschinenarbeitsstunde (MAS)
                    Dim sngMAS As Single = 0
                    ' Machine hours are volume divided by output per machine hour. For example, 60
                    ' Efm at 15 Efm/MAS gives 4 MAS. Without an output the value stays 0.
                    If .LeistungMaschine > 0 Then sngMAS = sngVolumen / .LeistungMaschine
                    ' Crew hours are volume times hours per Efm, plus machine hours times crew
                    ' hours per machine hour. For example, 60 × 0.2 + 4 × 1.1 = 16.4 h.
                    Dim sngArbStd As Single = sngVolumen * .ZeitbedarfArbeiter + sngMAS * .FASproMAS
                    Dim sngMSStd As Single = sngVolumen * .ZeitbedarfMotorsaege
                    ' With a machine, the duration is its machine hours. Otherwise it is the crew
                    ' hours spread over the group, with a group size of at least 1.
                    Dim sngDauer_h As Single = IIf(sngMAS > 0, sngMAS, sngArbStd / Math.Max(.Gruppengroesse, 1S))
                    Dim oPosten As stcTeilarbeitResultat = NeuerPosten(oTeilarbeit, .Gruppengroesse, sngDauer_h, .MwSteuerID, .MwSteuer_pz, .BezugsEinheitID)
                    oPosten.Zuschlag_pz = .Zuschlag_pz
                    oPosten.KostenZeit_h = sngArbStd
                    oPosten.ESTSeilZeit_EUR_h = .Lohn_EURh
                    arlPosten.Add(Lohnposten(oPosten, sngArbStd * .Lohn_EURh, .LohnNebenKosten_pz, blnRegie, sngArbStd))
                    ' Flat other costs go in once per work item and are then split over the lots
                    ' like every other amount.
                    arlPosten.Add(Sachposten(oPosten, sngMSStd * .MotorsaegeSatz_EURh + sngArbStd * .Werkzeug_EURh + _
                                             sngMAS * .MietsatzMaschine_EURpMas + .SonstigeKosten_EUR))
                End With

            Case 2 ' Stücklohn
                Dim oStueck As New clsKosten.Stueck(oTeilarbeit)
                ReadM6TeilarbeitStueck(intHiebID, oStueck)
                ' Same rule as for time wages: a tariff is only looked up when one is set and the
                ' reference unit is not 3.
                If oStueck.TarifID > 0 And oStueck.BezugsEinheitID <> 3 Then
                    Dim sngLohnkosten, sngSachkosten, sngStueckmasse As Single
                    Dim blnFehler As Boolean
                    ' Returns wage cost, material cost and piece volume from the piece tariff. The
                    ' piece volume is stored as the reference value of the rate.
                    oPlausi.Leistung(oStueck, sngLohnkosten, sngSachkosten, sngStueckmasse, blnFehler)
                    If blnFehler Then
                        arlFehlerListe.Add("M6; TeilarbeitNr = " & CStr(oTeilarbeit.ID) & ": kein Tarifwert im Stücktarif " & CStr(oStueck.TarifID))
                    Else
                        oStueck.LohnKosten = sngLohnkosten
                        oStueck.SachKosten = sngSachkosten
                        oStueck.BezugWert = sngStueckmasse
                    End If
                    UpdateM6Teilarbeit(intHiebID, oStueck)
                End If
                ' A plain piece wage gives no work text. Only EST rates are labelled with their
                ' cost type.
                arlPosten.AddRange(StueckPosten(oTeilarbeit, oStueck, sngVolumen, blnRegie, String.Empty))

            Case 3 ' EST: Stücksätze je Kostenart
                Dim oEST As New clsKosten.EST(oTeilarbeit)
                ReadM6ESTStuecksatz(intHiebID, oEST)
                ' Each piece rate of the EST item becomes its own wage and material pair, labelled
                ' with the text of its cost type.
                For Each oStueck As clsKosten.Stueck In oEST.GetStücksatzListe.Values
                    arlPosten.AddRange(StueckPosten(oTeilarbeit, oStueck, sngVolumen, blnRegie, GetTextKostenart(1, oStueck.KostenartID)))
                Next
        End Select

        ' Verteilung auf die Lose nach Volumen (ohne Volumen zu gleichen Teilen), im Los auf seine Güteklassen
        For Each oPosten As stcTeilarbeitResultat In arlPosten
            ' Items without cost write no rows. This also drops the zero material item a time wage
            ' gives when it has no tools, saw or machine.
            If oPosten.Kosten = 0 Then Continue For
            For Each oLos As clsM6Los In arlLose
                ' The class shares of one lot add up to 1, so splitting a lot's cost over its
                ' classes keeps the lot's total.
                For Each oKlasse As DictionaryEntry In GetKlassenAnteile(oLos)
                    Dim sngKlasse As Single = CSng(oKlasse.Value)
                    ' For example, a 100 Efm lot with a 40 % area share and 60 Efm in total gets
                    ' 40/60 = 0.667, and a class with 0.75 of the lot gets 0.5. Without volume,
                    ' every lot gets an equal part.
                    Dim sngAnteil As Single = sngKlasse * IIf(sngVolumen > 0, oLos.SumVol_EfmoR * sngAnteilFlaeche / sngVolumen, 1 / arlLose.Count)
                    ' stcTeilarbeitResultat is a structure, so this copies the item. Scaling the
                    ' copy below leaves oPosten unchanged for the next lot and class.
                    Dim oResultat As stcTeilarbeitResultat = oPosten
                    With oResultat
                        .LosNrID = oLos.LosNrID
                        .HksKlasseID = CShort(oKlasse.Key)
                        .BaumartID = oLos.BaumartID
                        .BaumartName = FnGetBaumartName(oLos.BaumartID, strSprache)
                        .NbLbHolzart = FnGetBaumartNbLb(oLos.BaumartID)
                        .HksSorteID = oLos.HKSSorteID
                        .SortimentName = oLos.SortimentName
                        .Volumen_EfmoR = oLos.SumVol_EfmoR * sngAnteilFlaeche * sngKlasse
                        .Volumen_EfmmR = oLos.SumVol_EfmmR * sngAnteilFlaeche * sngKlasse
                        ' The treated area follows the same share as the cost, so the rows of a
                        ' work item add up to hearing area × area share.
                        .FlaecheBearbeitet_ha = sngHiebsflaeche_ha * sngAnteilFlaeche * sngAnteil
                        ' Cost, durations, standard time and earnings are all scaled by the same
                        ' share. Volumes are instead taken from the lot and class directly.
                        .Kosten *= sngAnteil
                        .Dauer_h *= sngAnteil
                        .KostenZeit_h *= sngAnteil
                        .ESTSeil_Vorgabezeit *= sngAnteil
                        .Verdienst *= sngAnteil
                        .VerdienstZeit *= sngAnteil
                    End With
                    ' InsertWorkM6ResKostenEST writes the row and, as the class summary says,
                    ' moves contractor costs to cost type 3.
                    InsertWorkM6ResKostenEST(oResultat, oTeilarbeit)
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Seiltarif WV (ab 40): Vorgabezeit (Min je Efm o.R.) nach der Stückmassestufe der Teilarbeit und
    ''' Nadel-/Laubholz der Lose (ArbMSNr 1 Arbeiter, 2 Motorsäge), aus der Zeile der Baumart, sonst aus
    ''' der allgemeinen Zeile, mal Volumen des Loses plus Prozentzuschlag. Ohne Tarifwert Nothing.
    ''' Kurzholz/Vermessen je Baumart (M6ZuschlagBaumWV) haben in keiner Tabelle einen Zuschlag.
    ''' </summary>
    Private Function SeilWV(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit, ByVal arlLose As ArrayList, ByVal sngAnteilFlaeche As Single, _
                            ByVal sngVolumen As Single, ByRef sngArbMin As Single, ByRef sngMSMin As Single, ByRef sngBaeume As Single) As clsKosten.SeilTarifWV
        ' Loads the WV tariff, the worker and saw surcharges, and the other data of the work item.
        Dim oWV As New clsKosten.SeilTarifWV(oTeilarbeit)
        ReadM6TeilarbeitSeilWV(intHiebID, oWV)
        ' Uses the total row (tree species -3) of the work item from the pre- or post-calculation
        ' table, depending on the constructor argument.
        Dim oStm As clsStueckmasse = If(blnVorkalkulation, GetM6StueckmasseGesamt(oTeilarbeit.ID), GetM6StueckmasseNKGesamt(oTeilarbeit.ID))
        ' The piece volume is rounded to two decimals before its stage is looked up, so the stage
        ' boundaries are compared at that precision.
        Dim shtStufe As Short = GetWVStufeID(CSng(Math.Round(oStm.VolumenSorten_EfmoR, 2)))
        sngBaeume = oStm.Stueckzahl * sngAnteilFlaeche
        For Each oLos As clsM6Los In arlLose
            ' Two slots: index 0 is worker minutes and index 1 is motor-saw minutes, matching
            ' shtArbMS 1 and 2.
            Dim sngZeit(1) As Single
            ' ohne Stufe (-1) kein Tarifwert
            If shtStufe > 0 Then
                For shtArbMS As Short = 1 To 2
                    ' The species-specific row is tried first. A result of 0 falls back to the
                    ' general row for softwood or hardwood.
                    sngZeit(shtArbMS - 1) = GetZuschlagWVmitBA(FnGetBaumartNbLb(oLos.BaumartID), oWV.TarifID, shtArbMS, oLos.BaumartID, shtStufe)
                    If sngZeit(shtArbMS - 1) = 0 Then sngZeit(shtArbMS - 1) = GetZuschlagWV(FnGetBaumartNbLb(oLos.BaumartID), oWV.TarifID, shtArbMS, shtStufe)
                Next
            End If
            ' Only the worker time must be positive, and a missing saw time is allowed. Minutes
            ' already added for earlier lots stay in the ByRef arguments, but the caller then
            ' drops the work item.
            If sngZeit(0) <= 0 Then
                Return Nothing
            End If
            ' Minutes are volume times minutes per Efm plus surcharge. For example, 100 Efm × 0.4
            ' × 12 min × 1.1 = 528 min.
            sngArbMin += oLos.SumVol_EfmoR * sngAnteilFlaeche * sngZeit(0) * (1 + oWV.ZuschlagArbeiter_pz / 100)
            sngMSMin += oLos.SumVol_EfmoR * sngAnteilFlaeche * sngZeit(1) * (1 + oWV.ZuschlagMotorsaege_pz / 100)
        Next
        Return oWV
    End Function

    ''' <summary>
    ''' Seiltarif WIND (20 bis 25) und MGV (30 bis 32): Grundzeit (Min je Baum) nach der Stückmassestufe
    ''' der Teilarbeit und Nadel-/Laubholz der Lose (ArbMSNr 1 Arbeiter, 2 Motorsäge), bei MGV auch nach
    ''' der Stufe der Rückeentfernung, mal Korrekturfaktor plus Zuschlag je Baum. Ohne Tarifwert Nothing.
    ''' </summary>
    Private Function SeilWIND(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit, ByVal arlLose As ArrayList, ByVal sngAnteilFlaeche As Single, _
                              ByVal sngVolumen As Single, ByRef sngArbMin As Single, ByRef sngMSMin As Single, ByRef sngBaeume As Single) As clsKosten.SeilTarifWIND
        ' Only called for 20–25 and 30–32, so 30 and above means MGV here.
        Dim blnMGV As Boolean = oTeilarbeit.TarifIDSeil >= 30
        Dim oWIND As clsKosten.SeilTarifWIND
        ' Distance stage. Only MGV sets it, and only MGV uses it when picking the base time.
        Dim shtEntfStufe As Short
        If blnMGV Then
            Dim oMGV As New clsKosten.SeilTarifMGV(oTeilarbeit)
            ReadM6TeilarbeitSeilMGV(intHiebID, oMGV)
            shtEntfStufe = GetMGVEntfStufe(oMGV.TarifID, oMGV.RueckeEntfernung_m)
            ' The MGV tariff is stored in oWIND, so the loop below reads the correction factor and
            ' per-tree surcharges the same way for both tariff kinds.
            oWIND = oMGV
        Else
            oWIND = New clsKosten.SeilTarifWIND(oTeilarbeit)
            ReadM6TeilarbeitSeilWIND(intHiebID, oWIND)
        End If
        Dim oStm As clsStueckmasse = If(blnVorkalkulation, GetM6StueckmasseGesamt(oTeilarbeit.ID), GetM6StueckmasseNKGesamt(oTeilarbeit.ID))
        Dim sngStm As Single = CSng(Math.Round(oStm.VolumenSorten_EfmoR, 2))
        ' MGV and WIND use their own stage tables for the same rounded piece volume.
        Dim shtStufe As Short = If(blnMGV, GetMGVStufeID(sngStm), GetWINDStufeID(sngStm))
        sngBaeume = oStm.Stueckzahl * sngAnteilFlaeche
        For Each oLos As clsM6Los In arlLose
            ' The trees of the work item are split over the lots by volume share, the same share
            ' RechneTeilarbeit uses for costs. For example, 200 trees and a share of 0.667 give
            ' 133.3 trees.
            Dim sngLosBaeume As Single = oStm.Stueckzahl * IIf(sngVolumen > 0, oLos.SumVol_EfmoR * sngAnteilFlaeche / sngVolumen, 1 / arlLose.Count)
            Dim sngZeit(1) As Single
            For shtArbMS As Short = 1 To 2
                If Not blnMGV Then
                    sngZeit(shtArbMS - 1) = GetGrundzeitWIND(FnGetBaumartNbLb(oLos.BaumartID), oWIND.TarifID, shtArbMS, shtStufe)
                ElseIf shtStufe > 0 Then
                    ' The MGV lookup returns one row per softwood/hardwood, tariff, worker-or-saw
                    ' and distance stage. The piece-volume stage then picks the element at stage −
                    ' 1. Stage 0 or less leaves the time at 0.
                    sngZeit(shtArbMS - 1) = GetMGVGrundzeit(FnGetBaumartNbLb(oLos.BaumartID), oWIND.TarifID, shtArbMS, shtEntfStufe)(shtStufe - 1)
                End If
            Next
            ' A worker time of 0 or less, whether from a missing stage or an empty table cell,
            ' makes the whole tariff return Nothing.
            If sngZeit(0) <= 0 Then
                Return Nothing
            End If
            ' Minutes are trees times (base minutes × skidder correction factor + surcharge per
            ' tree). The surcharge is added per tree and is not scaled by the factor.
            sngArbMin += sngLosBaeume * (sngZeit(0) * oWIND.KorrFaktSchlepper + oWIND.ZuschlagArbeiter_MinproBaum)
            sngMSMin += sngLosBaeume * (sngZeit(1) * oWIND.KorrFaktSchlepper + oWIND.ZuschlagMotorsaege_MinproBaum)
        Next
        Return oWIND
    End Function

    ''' <summary>
    ''' Anteile der Güteklassen (HKSKlasseID -> Anteil) am Volumen eines Loses; ohne Erlöszeilen Klasse 0 ganz.
    ''' </summary>
    Private Function GetKlassenAnteile(ByVal oLos As clsM6Los) As Hashtable
        ' Maps a quality class ID to its share of the lot's volume. RechneTeilarbeit multiplies
        ' every lot cost by these shares.
        Dim htAnteile As New Hashtable
        Dim sngSumme As Single = 0
        ' Matches the revenue rows on tree species, collective, lot number and assortment. All
        ' four must agree with the lot.
        Dim rows() As DataRow = tblKlassen.Select("IDBa = " & CStr(oLos.BaumartID) & " AND IDKollektiv = " & CStr(oLos.KollektivID) & _
                                                  " AND IDLosNr = " & CStr(oLos.LosNrID) & " AND HKSSorteID = " & CStr(oLos.HKSSorteID))
        For Each row As DataRow In rows
            ' Rows without a volume are left out of both the sum and the shares, so the shares
            ' that remain still add up to 1.
            If Not IsDBNull(row("SummevonVol_EfmoR")) Then sngSumme += CSng(row("SummevonVol_EfmoR"))
        Next
        For Each row As DataRow In rows
            If sngSumme > 0 AndAlso Not IsDBNull(row("SummevonVol_EfmoR")) AndAlso Not IsDBNull(row("HKSKlasseID")) Then
                ' Several rows of the same class are added up. A key not yet in the Hashtable
                ' reads as Nothing, and CSng turns that into 0. For example, 30 Efm in class 1 and
                ' 10 Efm in class 2 give 0.75 and 0.25.
                htAnteile(CShort(row("HKSKlasseID"))) = CSng(htAnteile(CShort(row("HKSKlasseID")))) + CSng(row("SummevonVol_EfmoR")) / sngSumme
            End If
        Next
        ' With no usable rows, or a volume sum of 0, the whole lot goes to class 0, so its costs
        ' are still written.
        If htAnteile.Count = 0 Then htAnteile.Add(0S, 1.0F)
        Return htAnteile
    End Function

    ''' <summary>
    ''' Seiltarif KSV (10): Minuten je Baum für Arbeiter und Motorsäge nach der BHD-Stufe jedes
    ''' Modellbaums der Teilarbeit (Nadelholz, Laubholz ganzer Baum bzw. mit Stammholz-/Kranstücken),
    ''' Zusatzzeit Arbeiter je Laubholzstück bzw. Nadelholzbaum (Gesundschnitt); alles mal Zuschlag A
    ''' plus Zuschlag B der Baumart und mal Flächenanteil. Ohne Tarifwert Nothing.
    ''' </summary>
    Private Function SeilKSV(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit, ByVal arlLose As ArrayList, ByVal sngAnteilFlaeche As Single, _
                             ByVal sngVolumen As Single, ByRef sngArbMin As Single, ByRef sngMSMin As Single, ByRef sngBaeume As Single) As clsKosten.SeilTarifKSV
        Dim oKSV As New clsKosten.SeilTarifKSV(oTeilarbeit)
        ReadM6TeilarbeitSeilKSV(intHiebID, oKSV)
        ' Surcharge B is read per tree species for barked and unbarked wood, and is looked up for
        ' each model tree below.
        ReadM6ZuschlagB(intHiebID, oKSV)
        ' Zusatz: Gesundschnitt Ndh je Baum, Lbh je Stück Stammholz, Kran abgelängt, Kran unvermessen
        Dim sngZusatz() As Single = GetDef1TarifTabKSVZusatz()
        Dim strBedingung As String = ModellbaumBedingung(oTeilarbeit)
        ' Model trees are limited to the lots or tree species of the work item. Without a
        ' condition, all model trees of the hearing are used.
        For Each oBaum As clsGlobal.stcM6ModellBaum In ReadM6ModellbaeumeKSV(intHiebID, IIf(strBedingung = String.Empty, String.Empty, " AND (" & strBedingung & ")"))
            ' Tarifzeile: Ndh Arb/MS, Lbh ganzer Baum Arb/MS, Lbh Stammholz Arb/MS
            Dim sngTarif() As Single = GetDef1TarifTabKSV(oBaum.BaumBHD)
            ' A single model tree whose DBH has no tariff row makes the whole KSV tariff return
            ' Nothing.
            If sngTarif Is Nothing Then
                Return Nothing
            End If
            Dim blnNdh As Boolean = (FnGetBaumartNbLb(oBaum.IdBA) = 1)
            ' Column pairs: 0/1 for softwood, 2/3 for hardwood felled as a whole tree, and 4/5
            ' when the length code is 2 (stem wood). The saw column is always the next one.
            Dim intSpalte As Integer = If(blnNdh, 0, If(oBaum.IdLaenge_BaumfallOderKran = 2, 4, 2))
            Dim sngArb As Single = oBaum.BaumAnzahl * sngTarif(intSpalte)
            Dim sngMS As Single = oBaum.BaumAnzahl * sngTarif(intSpalte + 1)
            If blnNdh Then
                ' Softwood gets the healthy-cut extra time per tree. Hardwood gets its extra times
                ' per counted piece instead of per tree.
                sngArb += oBaum.BaumAnzahl * sngZusatz(0)
            Else
                sngArb += oBaum.KSV_StueckzahlSTH * sngZusatz(1) + oBaum.KSV_StueckzahlKranAbgelaengt * sngZusatz(2) + _
                          oBaum.KSV_StueckzahlKranUnvermessen * sngZusatz(3)
            End If
            ' One factor per tree: (1 + (surcharge A + barked B + unbarked B) / 100) × area share.
            ' For example, (1 + 15/100) × 0.4 = 0.46. Both worker and saw minutes get it.
            Dim sngFaktor As Single = (1 + (oKSV.ZuschlagA_pz + oKSV.ZuschlagB.GetZuschlagB_entrindet(oBaum.IdBA) + _
                                            oKSV.ZuschlagB.GetZuschlagB_unentrindet(oBaum.IdBA)) / 100) * sngAnteilFlaeche
            sngArbMin += sngArb * sngFaktor
            sngMSMin += sngMS * sngFaktor
            ' Tree count scaled by area share. RechneTeilarbeit stores it as the tree count of the
            ' rope items.
            sngBaeume += oBaum.BaumAnzahl * sngAnteilFlaeche
        Next
        Return oKSV
    End Function

    ''' <summary>
    ''' Posten eines Stücksatzes: Menge ist die erfasste Anzahl, sonst das bearbeitete Volumen (Efm).
    ''' </summary>
    Private Function StueckPosten(ByVal oTeilarbeit As clsTeilarbeit, ByVal oStueck As clsKosten.Stueck, ByVal sngVolumen As Single, _
                                 ByVal blnRegie As Boolean, ByVal strArbeit As String) As ArrayList
        With oStueck
            ' A recorded count takes priority over the handled volume. For example, without a
            ' count, 60 Efm × 5 EUR × 1.1 surcharge = 330 EUR wage.
            Dim sngMenge As Single = IIf(.Anzahl > 0, .Anzahl, sngVolumen)
            Dim sngZuschlag As Single = 1 + .Zuschlag_pz / 100
            Dim oPosten As stcTeilarbeitResultat = NeuerPosten(oTeilarbeit, .Gruppengroesse, .Dauer_h, .MwSteuerID, .MwSteuer_pz, .BezugsEinheitID)
            oPosten.ArbeitDefinition = strArbeit
            oPosten.Zuschlag_pz = .Zuschlag_pz
            oPosten.AnzahlBaumOderSorte = sngMenge
            ' Wage and material share the same base item. Earnings time is the item's duration
            ' times the crew size (Rotte, at least 1).
            Return New ArrayList From {Lohnposten(oPosten, sngMenge * .LohnKosten * sngZuschlag, .LohnNebenKosten_pz, blnRegie, .Dauer_h * oPosten.Rotte),
                                       Sachposten(oPosten, sngMenge * .SachKosten * sngZuschlag)}
        End With
    End Function

    ''' <summary>
    ''' Base of every cost item. Lohnposten and Sachposten each get their own copy of this structure
    ''' and set the cost type and amount.
    ''' </summary>
    Private Function NeuerPosten(ByVal oTeilarbeit As clsTeilarbeit, ByVal shtRotte As Short, ByVal sngDauer_h As Single, _
                                 ByVal blnMwSt As Boolean, ByVal sngMwSt_pz As Single, ByVal shtBezugID As Short) As stcTeilarbeitResultat
        Dim oPosten As New stcTeilarbeitResultat
        With oPosten
            ' Texte nie Nothing: InsertWorkM6ResKostenEST schreibt sie in DataRow-Spalten
            .TeilarbeitName = String.Empty
            .TarifName = String.Empty
            .ArbeitDefinition = String.Empty
            .HksKlasseName = String.Empty
            ' The unit name comes from the reference unit ID. Rope items pass 0 here.
            .BezugName = GetDefM6EinheitBezugName(1, shtBezugID)
            ' Crew size is at least 1, so earnings time in StueckPosten is never 0 because of a
            ' missing group size.
            .Rotte = Math.Max(shtRotte, 1S)
            .Dauer_h = sngDauer_h
            .MwSteuerID = blnMwSt
            .MwSteuer_pz = sngMwSt_pz
            .FlagVolumen = True
        End With
        Return oPosten
    End Function

    Private Function Lohnposten(ByVal oPosten As stcTeilarbeitResultat, ByVal sngLohn As Single, ByVal sngLNK_pz As Single, _
                                ByVal blnRegie As Boolean, ByVal sngVerdienstZeit_h As Single) As stcTeilarbeitResultat
        ' Cost type 1 is wage. The parameter is a copied structure, so the caller's item stays
        ' usable for the material item.
        oPosten.KostenartNr = 1
        oPosten.Verdienst = sngLohn
        oPosten.VerdienstZeit = sngVerdienstZeit_h
        ' Wage overheads count only under Regie. For example, 300 EUR with 80 % overheads gives
        ' 540 EUR, and for a contractor it stays 300 EUR.
        oPosten.Lohnnebenkosten_pz = IIf(blnRegie, sngLNK_pz, 0)
        oPosten.Kosten = sngLohn * (1 + oPosten.Lohnnebenkosten_pz / 100)
        Return oPosten
    End Function

    Private Function Sachposten(ByVal oPosten As stcTeilarbeitResultat, ByVal sngSachkosten As Single) As stcTeilarbeitResultat
        ' Cost type 2 is material cost.
        oPosten.KostenartNr = 2
        oPosten.Kosten = sngSachkosten
        ' Hours are only counted on the wage item, so a work item's hours are not counted twice
        ' when rows are summed.
        oPosten.KostenZeit_h = 0
        Return oPosten
    End Function

    ''' <summary>
    ''' Lose der Teilarbeit aus M6ResLos: die zugeordneten Lose, ohne Zuordnung alle Lose (der
    ''' Baumart der Teilarbeit). Ohne Los ein leeres Los, damit pauschale Kosten nicht verloren gehen.
    ''' </summary>
    Private Function GetLoseTeilarbeit(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit) As ArrayList
        Dim arlLose As New ArrayList
        Dim strFilter As String = String.Empty
        ' Assigned lots become an OR of species/collective/lot triples. Without assignment, the
        ' item's tree species filters. If neither is set, the filter stays empty and all lots
        ' match.
        If oTeilarbeit.GetLosListe.Count > 0 Then
            For Each oLos As clsTeilarbeit.TeilarbeitLos In oTeilarbeit.GetLosListe.Values
                strFilter &= IIf(strFilter = String.Empty, "", " OR ") & "(IDBa = " & CStr(oLos.BaumartID) & _
                             " AND IDKollektiv = " & CStr(oLos.KollektivID) & " AND IDLosNr = " & CStr(oLos.LosNrID) & ")"
            Next
            strFilter = " AND (" & strFilter & ")"
        ElseIf oTeilarbeit.BaumartID > 0 Then
            strFilter = " AND IDBa = " & CStr(oTeilarbeit.BaumartID)
        End If
        ' Appends the matching lots, with their volumes, from M6ResLos.
        ReadM6ResLos(intHiebID, strFilter, arlLose)
        ' The empty lot has no volume and no class rows. The distribution then gives it
        ' everything, and GetKlassenAnteile puts it in class 0.
        If arlLose.Count = 0 Then arlLose.Add(New clsM6Los With {.BaumartID = oTeilarbeit.BaumartID, .SortimentName = String.Empty})
        Return arlLose
    End Function

    ''' <summary>
    ''' Stückmassen der Teilarbeit je Baumart und gesamt (BaumartID -3) aus den Modellbäumen ihrer
    ''' Lose bzw. Baumart in WORK.M6Stueckmasse schreiben. Stückmasse = Sortenvolumen je Baum.
    ''' </summary>
    Public Shared Sub BerechneStueckmasse(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit)

        ' When called on its own, outside StartM6, the model trees may not exist yet and are built
        ' first.
        If GetM6ModellbaumAnzahlBA(intHiebID, String.Empty) = 0 Then InsertM6BaumSortenDaten(intHiebID)

        Dim strBedingung As String = ModellbaumBedingung(oTeilarbeit)
        Dim strFilter As String = IIf(strBedingung = String.Empty, String.Empty, " AND (" & strBedingung & ")")

        ' Number of tree species among the selected model trees. It sets the length of the
        ' parallel arrays below.
        Dim shtAnzahl As Short = GetM6ModellbaumAnzahlBA(intHiebID, strFilter)
        ' VB arrays have the given upper bound, so each array has one spare element. The loop only
        ' reads indices 0 to count − 1.
        Dim shtBA(shtAnzahl), shtStamm(shtAnzahl) As Short
        Dim sngMitNvD_EfmoR(shtAnzahl), sngOhneNvD_EfmoR(shtAnzahl), sngOhneNvD_EfmmR(shtAnzahl), sngSumBHD(shtAnzahl) As Single
        ' Fills, per tree species and at the same index: volume with and without the
        ' small-diameter part, over- and under-bark volume, DBH sum, and stem count.
        ReadModellbaumForStueckmasseI(intHiebID, strFilter, shtBA, sngMitNvD_EfmoR, sngOhneNvD_EfmoR, sngOhneNvD_EfmmR, sngSumBHD, shtStamm)
        Dim alBAXlang As New ArrayList, alAnzahlXlang As New ArrayList, alBHDXlang As New ArrayList, alVolXlang As New ArrayList
        ' Extra-long data is read into parallel lists using the plain condition, without the
        ' leading AND that strFilter adds.
        ReadModellbaumForStueckmasseII(intHiebID, strBedingung, alBAXlang, alAnzahlXlang, alBHDXlang, alVolXlang)

        ' The old rows of this work item are deleted before the new species rows and total row are
        ' written.
        DeleteWorkStueckmasse(oTeilarbeit.ID)
        ' The total row starts its sums at 0. The class defaults of -1 ("not set") would otherwise
        ' go into every sum.
        Dim oGesamt As New clsStueckmasse With {.IDTeilarbeit = oTeilarbeit.ID, .BaumartID = -3, .AktMasseFlag = True, _
            .Stueckzahl = 0, .BHD_cmmR = 0, .VolumenVerwertet_EfmoR = 0, .VolumenVerwertet_EfmmR = 0, .VolumenBaum_EfmoR = 0, _
            .XlangStueckzahl = 0, .XlangBHD_cmmR = 0, .XlangVolumenBaum_EfmoR = 0}
        For i As Integer = 0 To shtAnzahl - 1
            ' Species without stems are skipped. This prevents dividing by zero and writes no row
            ' for them.
            If shtStamm(i) <= 0 Then Continue For
            ' Per-tree means of the species. For example, 20 Efm over 40 stems gives 0.5 Efm per
            ' tree. DBH is the DBH sum divided by the stem count.
            Dim oStm As New clsStueckmasse With {.IDTeilarbeit = oTeilarbeit.ID, .BaumartID = shtBA(i), .AktMasseFlag = True, _
                .NbLb = FnGetBaumartNbLb(shtBA(i)), .Stueckzahl = shtStamm(i), .BHD_cmmR = sngSumBHD(i) / shtStamm(i), _
                .VolumenVerwertet_EfmoR = sngOhneNvD_EfmoR(i), .VolumenVerwertet_EfmmR = sngOhneNvD_EfmmR(i), _
                .VolumenSorten_EfmoR = sngOhneNvD_EfmoR(i) / shtStamm(i), .VolumenBaum_EfmoR = sngMitNvD_EfmoR(i) / shtStamm(i)}
            ' IndexOf compares boxed values, so a match needs the extra-long species list to hold
            ' Short values like shtBA.
            Dim intX As Integer = alBAXlang.IndexOf(CObj(shtBA(i)))
            If intX > -1 AndAlso CSng(alAnzahlXlang(intX)) > 0 Then
                oStm.XlangStueckzahl = CInt(alAnzahlXlang(intX))
                oStm.XlangBHD_cmmR = CSng(alBHDXlang(intX))
                oStm.XlangVolumenBaum_EfmoR = CSng(alVolXlang(intX)) / oStm.XlangStueckzahl
                oGesamt.XlangStueckzahl += oStm.XlangStueckzahl
                ' DBH is weighted by the extra-long count, so dividing by the total count later
                ' gives a count-weighted mean DBH.
                oGesamt.XlangBHD_cmmR += oStm.XlangBHD_cmmR * oStm.XlangStueckzahl
                oGesamt.XlangVolumenBaum_EfmoR += CSng(alVolXlang(intX))
            End If
            InsertEditRecordStueckmasse(oStm)
            oGesamt.Stueckzahl += oStm.Stueckzahl
            ' DBH sums and volumes are added up raw and only divided by the total stem count after
            ' the loop.
            oGesamt.BHD_cmmR += sngSumBHD(i)
            oGesamt.VolumenVerwertet_EfmoR += oStm.VolumenVerwertet_EfmoR
            oGesamt.VolumenVerwertet_EfmmR += oStm.VolumenVerwertet_EfmmR
            oGesamt.VolumenBaum_EfmoR += sngMitNvD_EfmoR(i)
        Next
        ' Gesamtzeile: mit der Stammzahl gewichtete Mittel
        With oGesamt
            ' Stem-weighted means. For example, 40 stems with 20 Efm and 60 stems with 45 Efm give
            ' 65/100 = 0.65 Efm per tree. With no stems, the piece volume stays -1 (not set).
            If .Stueckzahl > 0 Then
                .BHD_cmmR /= .Stueckzahl
                .VolumenSorten_EfmoR = .VolumenVerwertet_EfmoR / .Stueckzahl
                .VolumenBaum_EfmoR /= .Stueckzahl
            End If
            If .XlangStueckzahl > 0 Then
                .XlangBHD_cmmR /= .XlangStueckzahl
                .XlangVolumenBaum_EfmoR /= .XlangStueckzahl
            End If
        End With
        ' The total row is written even when no species had stems. The rope tariffs read exactly
        ' this row.
        InsertEditRecordStueckmasse(oGesamt)

    End Sub

    ''' <summary>
    ''' Bedingung auf M6Modellbaum für die Modellbäume der Teilarbeit: die Baumart/Kollektiv-Paare
    ''' ihrer Lose, ohne Lose ihre Baumart, sonst leer (alle Modellbäume).
    ''' </summary>
    Private Shared Function ModellbaumBedingung(ByVal oTeilarbeit As clsTeilarbeit) As String
        ' Model trees are matched by species and collective only, not by lot number, unlike the
        ' lot filter in GetLoseTeilarbeit.
        Dim strBedingung As String = String.Empty
        If oTeilarbeit.GetLosListe.Count > 0 Then
            For Each oLos As clsTeilarbeit.TeilarbeitLos In oTeilarbeit.GetLosListe.Values
                strBedingung &= IIf(strBedingung = String.Empty, "", " OR ") & "(M6Modellbaum.IdBa = " & CStr(oLos.BaumartID) & _
                                " AND M6Modellbaum.IdKollektiv = " & CStr(oLos.KollektivID) & ")"
            Next
        ElseIf oTeilarbeit.BaumartID > 0 Then
            ' Without lots, only the species of the work item is used. If neither is set, the
            ' empty result means all model trees.
            strBedingung = "M6Modellbaum.IdBa = " & CStr(oTeilarbeit.BaumartID)
        End If
        Return strBedingung
    End Function

#End Region

#Region "Klassen"

    ''' <summary>
    ''' Zeile von WORK.M6Stueckmasse (Stückmasse einer Teilarbeit je Baumart; BaumartID -3 =
    ''' gesamt). -1 bedeutet "nicht gesetzt" und wird als NULL gespeichert.
    ''' </summary>
    Public Class clsStueckmasse
        Public Property IDTeilarbeit As Short
        Public Property LosNrID As Short = -1
        Public Property NbLb As Short = -1
        Public Property BaumartID As Short
        Public Property HksSorteID As Short = -1
        Public Property SortimentName As String = String.Empty
        Public Property BHD_cmmR As Single = -1
        ''' <summary>
        ''' Single, because the total row can hold area-scaled counts and means.
        ''' </summary>
        Public Property Stueckzahl As Single = -1
        Public Property VolumenVerwertet_EfmoR As Single = -1
        Public Property VolumenVerwertet_EfmmR As Single = -1
        Public Property VolumenEnergieholz_SrmmR As Single = -1
        Public Property VolumenBaum_EfmoR As Single = -1
        Public Property VolumenBaum_EfmmR As Single = -1
        Public Property VolumenSorten_EfmoR As Single = -1
        Public Property XlangBHD_cmmR As Single = -1
        Public Property XlangStueckzahl As Integer = -1
        Public Property XlangVolumenBaum_EfmoR As Single = -1
        Public Property Kurzholz As Boolean
        Public Property Vermessen As Boolean
        Public Property IDEinheitBezug As Short = -1
        Public Property AktMasseFlag As Boolean
        ' Nachkalkulation (M6StueckmasseNK)
        Public Property NkEntrindet As Boolean
        ''' <summary>
        ''' Used only in post-calculation and not given a -1 default, so they start at 0.
        ''' </summary>
        Public Property NkVolumenStueck_EfmoR As Single
        Public Property NkVolumenEnergieholz_EfmmR As Single
    End Class

    ''' <summary>Los aus WORK.M6ResLos.</summary>
    Public Class clsM6Los
        Public Property KollektivID As Short
        Public Property LosNrID As Short
        Public Property BaumartID As Short
        Public Property SortimentName As String
        Public Property HKSSorteID As Short
        Public Property KurzHolz As Boolean
        Public Property Entrindet As Boolean
        Public Property Mittenring As Boolean
        Public Property Vermessen As Boolean
        Public Property Abgelaengt As Boolean
        Public Property Gesetzt As Boolean
        Public Property Abgelegt As Boolean
        ''' <summary>
        ''' Lot volume over bark. RechneTeilarbeit splits costs by this value times the area share.
        ''' </summary>
        Public Property SumVol_EfmoR As Single
        Public Property SumVol_EfmmR As Single
    End Class

    ''' <summary>Eine Kostenzeile von WORK.M6ResKosten (InsertWorkM6ResKostenEST).</summary>
    Public Structure stcTeilarbeitResultat
        Dim TeilarbeitName As String
        Dim TarifName As String
        Dim ArbeitDefinition As String
        Dim FlaecheBearbeitet_ha As Single
        Dim LosNrID As Short
        Dim BaumartID As Short
        Dim BaumartName As String
        Dim NbLbHolzart As Short
        Dim HksSorteID As Short
        Dim SortimentName As String
        Dim HksKlasseID As Short
        Dim HksKlasseName As String
        Dim Volumen_EfmoR As Single
        Dim Volumen_EfmmR As Single
        Dim mDm_cmoR As Single
        Dim AnzahlBaumOderSorte As Single
        Dim FlagVolumen As Boolean
        Dim EST_TabellenNr As Short
        ''' <summary>
        ''' For rope tariffs, the standard minutes before the time grade is applied. It is scaled by
        ''' the lot and class share like the cost.
        ''' </summary>
        Dim ESTSeil_Vorgabezeit As Single
        Dim ESTSeilZeit_EUR_h As Single
        Dim Zuschlag_pz As Single
        Dim Zeitgrad_pz As Single
        Dim Dauer_h As Single
        Dim KostenZeit_h As Single
        ''' <summary>
        ''' Crew size, at least 1 (set in NeuerPosten).
        ''' </summary>
        Dim Rotte As Short
        ''' <summary>
        ''' 1 is wage and 2 is material. InsertWorkM6ResKostenEST changes contractor rows to 3.
        ''' </summary>
        Dim KostenartNr As Integer
        Dim Kosten As Single
        Dim Lohnnebenkosten_pz As Single
        Dim Verdienst As Single
        ''' <summary>
        ''' Hours behind the earnings. It is scaled by the lot and class share, together with the
        ''' earnings.
        ''' </summary>
        Dim VerdienstZeit As Single
        ''' <summary>
        ''' Boolean flag, despite the ID in its name. It is filled from the tariff's VAT switch.
        ''' </summary>
        Dim MwSteuerID As Boolean
        Dim MwSteuer_pz As Double
        Dim BezugName As String
    End Structure

#End Region

End Class
