Imports System.Data.OleDb

''' <summary>
''' Modul M2 (BHD-Verteilung und Höhe): bildet je Baumarten-Kollektiv die Modellbäume aus der
''' BHD-Verteilung, gibt ihnen Höhe, Schaftform- und Rindenvolumen und das Energieholzvolumen und
''' schreibt M2ModellBaum, ResBaKollHieb, ResBaHieb und ResBhdVolumen.
''' </summary>
Module modM2

    ''' <summary>Anteil Ernteverlust (Stock, Schnittfugen), um den Erntefestmeter unter den Vorratsfestmetern liegen.</summary>
    Public Const ERNTEVERLUST As Single = 0.1
    ''' <summary>Schrittweite der Schaftintegration in m.</summary>
    Private Const SCHRITT_M As Single = 0.1

    ''' <summary>
    ''' Returns String.Empty on success and otherwise a message starting with "FEHLER M2:". For each
    ''' collective the steps run in a fixed order: model trees, then Dg, then heights (which read
    ''' BaKoll.Dg), then volumes (which need the heights), then energy wood volume (which needs
    ''' VolEfmmR). BaKoll is passed ByRef, so each step can update the collective's fields before it
    ''' is written.
    ''' </summary>
    Public Function StartmodM2(ByVal IDHieb As Integer) As String
        Dim Hieb As New clsGlobal.stcHieb
        Dim arlBaKoll As New ArrayList
        Dim intEntry As Integer = 0
        Try
            If clsGlobal.sngDerbholzgrenze_cmmR = 0 Then clsGlobal.sngDerbholzgrenze_cmmR = clsDB.GetDerbholzGrenzeStandard
            Hieb.HiebID = IDHieb
            clsDB.ReadM1HiebID(Hieb)
            clsDB.ReadM2BaKollInfo(IDHieb, arlBaKoll)
            ' This check returns before any table is deleted, so existing results stay untouched
            ' when there is nothing to compute.
            If arlBaKoll.Count = 0 Then Return "FEHLER M2: Keine Baumarten-Kollektive im Hieb " & IDHieb.ToString & " !"

            ' The result and work tables are cleared once, before the loop, so every collective of
            ' this cut inserts into emptied tables.
            clsDB.DeleteTabelleHieb("ResBaKollHieb", IDHieb)
            clsDB.DeleteTabelleHieb("ResBaHieb", IDHieb)
            clsDB.DeleteTabelleWork("M2ModellBaum")

            For i As Integer = 0 To arlBaKoll.Count - 1
                Dim BaKoll As clsGlobal.stcBaKollektiv = arlBaKoll(i)
                Dim Key As clsGlobal.stcKeyKollektiv
                Key.IdHieb = IDHieb : Key.IdBa = BaKoll.Ba : Key.IdKollektiv = BaKoll.Kollektiv

                ' An empty list means there are neither valid M2BHD rows nor a usable default
                ' distribution. The run stops with an error at that collective.
                Dim arlBaum As ArrayList = FnModellbaeume(Hieb, BaKoll)
                If arlBaum.Count = 0 Then
                    Return "FEHLER M2: Keine BHD-Verteilung (Baumart " & BaKoll.Ba.ToString & ", Kollektiv " & BaKoll.Kollektiv.ToString & ") !"
                End If
                ' Dg must be set before Hoehen, which uses it as the reference diameter when no
                ' height measurements exist.
                BaKoll.Dg = FnDg(arlBaum)
                Hoehen(Key, BaKoll, arlBaum)
                Volumen(BaKoll, arlBaum)
                EHVolumen(BaKoll, arlBaum)

                Dim uVon, uBis As Short
                Dim sngSodo As Single
                clsDB.InsertM2Modellbaum(Key, arlBaum, intEntry, uVon, uBis, sngSodo)
                intEntry += arlBaum.Count
                clsDB.InsertEditResBaKollHieb(2, Key, BaKoll)
                ' Aushaltungsgrenzen nur vorbelegen, wenn noch keine angegeben sind
                If BaKoll.M3_BHDMax = 0 Then
                    ' CShort rounds the limit to a whole number of cm, e.g. 7.0 gives 7.
                    Dim shtZopf As Short = CShort(clsGlobal.sngDerbholzgrenze_cmmR)
                    ' A minimum or maximum top diameter already above 0 is kept. Only missing
                    ' values take the Derbholz limit.
                    clsDB.EditM2BaKollInfoBHDMinMax(Key, uVon, uBis, If(BaKoll.M3_AzopfMin > 0, BaKoll.M3_AzopfMin, shtZopf), If(BaKoll.M3_AzopfMax > 0, BaKoll.M3_AzopfMax, shtZopf))
                End If
            Next

            clsDB.InsertEditResBaHieb(2, IDHieb)
            ' Module code 2 selects M2ModellBaum as the source for the per-BHD volume result.
            ResBhdVolumenSchreiben(2, IDHieb)
            Return String.Empty
        Catch ex As Exception
            ' The error is reported and also returned, so the caller receives the message text.
            clsGlobal.FehlerAusgabe(ex, False)
            Return "FEHLER M2: " & ex.Message
        End Try
    End Function

    ''' <summary>Volumen je BHD-Stufe aus den Modellbäumen (2 = M2ModellBaum, 3 = M3Modellbaum).</summary>
    Friend Sub ResBhdVolumenSchreiben(ByVal shtModul As Short, ByVal IDHieb As Integer)
        ' The temporary table is rebuilt for the given module before the old result rows are
        ' deleted and new ones are inserted from it. The insert depends on this order.
        clsDB.DropWorkTabelle("tmpBHDStufe")
        clsDB.ErzeugetmpBHDStufe(shtModul, IDHieb)
        clsDB.DeleteResBhdVolumen(IDHieb)
        clsDB.InsertResBhdVolumen(shtModul, IDHieb)
    End Sub

    ''' <summary>
    ''' Modellbäume eines Kollektivs: ein Baum je BHD-Stufe aus M2BHD. Ohne Stufen wird bei Schätzung
    ''' die Standardverteilung (DefM2Verteilungskurven) um den mittleren BHD mit der geschätzten
    ''' Stammzahl belegt. Bei Stichprobe werden die Stammzahlen auf die Hiebsfläche hochgerechnet.
    ''' </summary>
    Private Function FnModellbaeume(ByVal Hieb As clsGlobal.stcHieb, ByRef BaKoll As clsGlobal.stcBaKollektiv) As ArrayList
        Dim arlBaum As New ArrayList
        Dim tbl As New DataTable
        ' The OleDb parameters are positional, so the order of the values must match the order of
        ' the "?" placeholders.
        Dim da As New OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, "SELECT BHD_cmmR, Anzahl, AstfreieSL_m FROM M2BHD " &
                                       "WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?", Hieb.HiebID, BaKoll.Ba, BaKoll.Kollektiv))
        da.Fill(tbl)
        Dim slStufen As New SortedList
        For Each dr As DataRow In tbl.Rows
            ' Rows with a missing BHD, a missing count, or a count of 0 or less are ignored.
            If Not IsDBNull(dr(0)) AndAlso Not IsDBNull(dr(1)) AndAlso CInt(dr(1)) > 0 Then
                Dim sngBhd As Single = CSng(Val(dr(0).ToString.Replace(",", ".")))
                ' The SortedList is keyed by BHD, so a later row with the same BHD replaces the
                ' earlier one instead of adding to it. Each value holds the count and the
                ' branch-free stem length, with 0 when that length is missing.
                If sngBhd > 0 Then slStufen(sngBhd) = New Single() {CSng(dr(1)), If(IsDBNull(dr(2)), 0, CSng(dr(2)))}
            End If
        Next

        ' The default distribution is used only when no valid stage was read and the mean BHD is
        ' positive.
        If slStufen.Count = 0 AndAlso BaKoll.MittlBHD > 0 Then
            ' Standardverteilung: Normalverteilung über den Bereich der Verteilungskurve
            Dim shtEinheit, shtBreite, shtKurve, shtVon, shtBis As Short
            Dim strFehler As String = String.Empty, strVonBis As String = String.Empty
            clsDB.GetVarBreiteUAushiebID(Hieb.HiebID, BaKoll.Ba, BaKoll.Kollektiv, shtEinheit, shtBreite, strFehler)
            clsDB.GetDataBhdVerteilung(clsDB.FnGetBaumartBHDKurve(BaKoll.Ba), shtBreite, CShort(BaKoll.MittlBHD), shtKurve, shtVon, shtBis, strVonBis)
            Dim sngN As Single = BaKoll.Aushieb
            ' A per-hectare removal is converted to the whole cut area, e.g. 50 trees/ha × 2.4 ha
            ' = 120 trees.
            If BaKoll.AushiebEinheitID > 0 AndAlso clsDB.IstBezugHektar(BaKoll.AushiebEinheitID) AndAlso Hieb.HiebsFlaeeche > 0 Then sngN *= Hieb.HiebsFlaeeche
            If shtVon > 0 AndAlso shtBis >= shtVon AndAlso sngN > 0 Then
                ' The spread is a sixth of the curve's range, at least 1 cm. For example, stages
                ' 20 to 44 give s = 4.
                Dim sngS As Single = Math.Max(1.0!, (shtBis - shtVon) / 6.0!)
                Dim sngSumme As Single = 0
                For d As Short = shtVon To shtBis
                    ' The sum of the Gaussian weights normalises the counts so that they add up to
                    ' roughly sngN.
                    sngSumme += CSng(Math.Exp(-0.5 * ((d - BaKoll.MittlBHD) / sngS) ^ 2))
                Next
                For d As Short = shtVon To shtBis
                    ' CInt rounds each stage's count. With s = 4 the weights sum to about 10, so
                    ' 120 trees put 12 at the mean BHD, and stages below 0.5 are dropped.
                    Dim intN As Integer = CInt(sngN * Math.Exp(-0.5 * ((d - BaKoll.MittlBHD) / sngS) ^ 2) / sngSumme)
                    ' The branch-free length is 0 here, so Hoehen fills it in from the collective.
                    If intN > 0 Then slStufen(CSng(d)) = New Single() {intN, 0}
                Next
            End If
        End If

        ' Hochrechnung der Stichprobe auf die Hiebsfläche
        Dim sngFaktor As Single = 1
        ' Only ErhebungsArtID 2 is scaled up, and only when the plot count, plot size and cut area
        ' are all positive. In every other case the factor stays 1.
        If Hieb.ErhebungsArtID = 2 AndAlso Hieb.AnzProbe > 0 AndAlso Hieb.Groesse > 0 AndAlso Hieb.HiebsFlaeeche > 0 Then
            ' With RadiusOrFlaecheID 1, Groesse is a radius and the plot area is πr². Otherwise
            ' Groesse is the area itself. Dividing by 10000 converts m² to ha.
            Dim sngProbe_ha As Single = If(Hieb.RadiusOrFlaecheID = 1, CSng(Math.PI * Hieb.Groesse ^ 2), Hieb.Groesse) / 10000
            ' For example, 5 plots of 500 m² (0.25 ha in total) on a 3 ha cut give a factor of 12.
            sngFaktor = Hieb.HiebsFlaeeche / (Hieb.AnzProbe * sngProbe_ha)
        End If

        BaKoll.M2AnzahlBaumStichprobe = 0
        ' A SortedList iterates in key order, so the model trees come out by ascending BHD.
        For Each de As DictionaryEntry In slStufen
            Dim w() As Single = de.Value
            Dim b As New clsGlobal.ModellBaum
            b.Hieb = Hieb.HiebID : b.Ba = BaKoll.Ba : b.Kollektiv = BaKoll.Kollektiv
            b.Bhd = de.Key
            b.Anzahl = CInt(w(0) * sngFaktor)
            b.SL = w(1)
            BaKoll.M2AnzahlBaumStichprobe += CInt(w(0))
            If b.Anzahl > 0 Then arlBaum.Add(b)
        Next
        Return arlBaum
    End Function

    ''' <summary>
    ''' Höhen der Modellbäume: aus den Höhenmessungen (M2Hoehe) über die Höhenkurve ln(h - 1,3) = a + b / BHD,
    ''' sonst über die Höhenkurven-Komponente, an die mittlere Höhe beim Dg angepasst, sonst die Kurve der
    ''' Höhenstufe. Fehlende astfreie Schaftlängen kommen aus dem Kollektiv.
    ''' </summary>
    Private Sub Hoehen(ByVal Key As clsGlobal.stcKeyKollektiv, ByRef BaKoll As clsGlobal.stcBaKollektiv, ByVal arlBaum As ArrayList)
        Dim tbl As New DataTable
        Dim da As New OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, "SELECT BHD_cmmR, Hoehe_m FROM M2Hoehe WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?",
                                                     Key.IdHieb, Key.IdBa, Key.IdKollektiv))
        da.Fill(tbl)
        Dim n As Integer, sx, sy, sxx, sxy, sD, sH As Double
        For Each dr As DataRow In tbl.Rows
            ' Only BHD > 0 and heights above 1.3 m are used, because the curve takes the logarithm
            ' of h − 1.3.
            If Not IsDBNull(dr(0)) AndAlso Not IsDBNull(dr(1)) AndAlso CSng(dr(0)) > 0 AndAlso CSng(dr(1)) > 1.3 Then
                ' With x = 1/BHD and y = ln(h − 1.3), the height curve becomes a straight line
                ' that ordinary least squares can fit.
                Dim x As Double = 1 / CSng(dr(0)), y As Double = Math.Log(CSng(dr(1)) - 1.3)
                n += 1 : sx += x : sy += y : sxx += x * x : sxy += x * y : sD += CSng(dr(0)) : sH += CSng(dr(1))
            End If
        Next
        Dim a, b As Double
        Dim blnKurve As Boolean = False
        ' The fit needs at least two measurements with different BHDs. Otherwise the denominator
        ' is 0.
        If n >= 2 AndAlso (n * sxx - sx * sx) > 0 Then
            b = (n * sxy - sx * sy) / (n * sxx - sx * sx)
            a = (sy - b * sx) / n
            ' The fitted curve is accepted only when b < 0, i.e. when height increases with BHD.
            blnKurve = b < 0
        End If

        ' HK is late-bound as Object, so its methods are resolved at run time.
        Dim HK As Object = clsGlobal.GetHoehenkurvenKomponente()
        Dim intHKModell As Integer = CInt(clsGlobal.ghtBAHoehenstufe(BaKoll.Ba))
        Dim sngDRef As Single = 0, sngHRef As Single = 0
        ' Without an accepted curve, a reference pair is taken instead: first the mean measured
        ' BHD and height, otherwise Dg and the collective's mean height. The height class is
        ' derived from that pair.
        If Not blnKurve Then
            If n > 0 Then
                sngDRef = sD / n : sngHRef = sH / n
            ElseIf BaKoll.MittHoehe > 0 Then
                sngDRef = BaKoll.Dg : sngHRef = BaKoll.MittHoehe
            End If
            If sngHRef > 0 Then BaKoll.HoehenStufeID = HK.GetHoehenStufe(intHKModell, sngDRef, sngHRef)
        End If

        Dim sumN As Single = 0, sumH As Single = 0
        For i As Integer = 0 To arlBaum.Count - 1
            Dim baum As clsGlobal.ModellBaum = arlBaum(i)
            If blnKurve Then
                ' For example, a = 3.4, b = −20 and BHD 40 give 1.3 + e^2.9 ≈ 19.5 m.
                baum.Hoehe = CSng(1.3 + Math.Exp(a + b / baum.Bhd))
            ElseIf sngHRef > 0 Then
                ' The class curve is scaled so that it passes through the reference pair. A curve
                ' value of 24 m, with 25 m at the reference BHD and a reference height of 26 m,
                ' gives 24 × 26 / 25 ≈ 25.0 m.
                baum.Hoehe = HK.GetHg_m(intHKModell, baum.Bhd, CInt(BaKoll.HoehenStufeID)) * sngHRef / HK.GetHg_m(intHKModell, sngDRef, CInt(BaKoll.HoehenStufeID))
            Else
                baum.Hoehe = HK.GetHg_m(intHKModell, baum.Bhd, CInt(BaKoll.HoehenStufeID))
            End If
            baum.Hoehe = CSng(Math.Round(baum.Hoehe, 1))
            If baum.SL = 0 Then
                Select Case BaKoll.SLEinheitId
                    Case 1 : baum.SL = BaKoll.SL
                    Case 2 : baum.SL = BaKoll.SL * 0.01 * BaKoll.MittHoehe
                    Case 3 : baum.SL = BaKoll.SL * 0.01 * baum.Hoehe
                End Select
                If baum.SL > baum.Hoehe Then baum.SL = baum.Hoehe
            End If
            sumN += baum.Anzahl : sumH += baum.Anzahl * baum.Hoehe
            arlBaum(i) = baum
        Next
        ' The mean height is overwritten with the count-weighted mean of the model tree heights.
        If sumN > 0 Then BaKoll.MittHoehe = sumH / sumN
        ' When the fitted curve was used, the height class is set from Dg and the curve height at
        ' Dg, but only if no class was set before.
        If blnKurve AndAlso BaKoll.HoehenStufeID = 0 Then BaKoll.HoehenStufeID = HK.GetHoehenStufe(intHKModell, BaKoll.Dg, CSng(1.3 + Math.Exp(a + b / BaKoll.Dg)))
    End Sub

    ''' <summary>
    ''' Formvolumen der Modellbäume über die Schaftform- und Rindenkomponente: Vorratsfestmeter (Derbholz
    ''' mit Rinde bis zur Derbholzgrenze), Erntefestmeter mit und ohne Rinde (abzüglich Ernteverlust),
    ''' D7 und Formigkeitszahl; die Formstufe des Kollektivs aus der mittleren Formigkeitszahl. Dazu die
    ''' Biomasse: gesamt über clsBiomasse (BWI-Baumart, BHD, d03 = Durchmesser mit Rinde in 30 % der
    ''' Höhe, Höhe) und je Kompartiment.
    ''' </summary>
    Public Sub Volumen(ByRef BaKoll As clsGlobal.stcBaKollektiv, ByVal arlBaum As ArrayList)
        Dim sumN As Single = 0, sumF As Single = 0
        Dim BI As New clsBiomasse
        For i As Integer = 0 To arlBaum.Count - 1
            Dim baum As clsGlobal.ModellBaum = arlBaum(i)
            baum.VolVfm = 0 : baum.VolEfmmR = 0 : baum.VolEfmoR = 0
            ' A tree whose stem cannot be set keeps all volumes at 0 and does not enter the form
            ' factor mean.
            If SetzeSchaft(baum) Then
                ' The stem is integrated from the ground up to the height where the diameter over
                ' bark falls to the Derbholz limit.
                Dim sngHD As Single = FnHoeheBeiDurchmesser(clsGlobal.sngDerbholzgrenze_cmmR, baum.Hoehe)
                baum.VolVfm = FnSchaftVolumen(baum, 0, sngHD, True)
                ' Efm over bark are the Vfm reduced by the harvest loss, e.g. 1.0 m³ gives 0.9 m³.
                baum.VolEfmmR = baum.VolVfm * (1 - ERNTEVERLUST)
                ' The under-bark volume is integrated separately, with bark removed in every
                ' slice, before the same loss is applied.
                baum.VolEfmoR = FnSchaftVolumen(baum, 0, sngHD, False) * (1 - ERNTEVERLUST)
                ' D7 is derived only when it was 0, rounded to 0.1 cm.
                If baum.D7 = 0 Then baum.D7 = CSng(Math.Round(clsGlobal.libSchaft.GetSchaftDx(7.0!), 1))
                ' d03 is the stem diameter at 30 % of the tree height, taken from the stem set for
                ' this tree.
                baum.Biomasse_kg = BI.GetBiomasse_kg(CInt(clsGlobal.ghtBABWI(baum.Ba)), baum.Bhd, clsGlobal.libSchaft.GetSchaftDx(0.3! * baum.Hoehe), baum.Hoehe)
                Dim intIDForm As Integer, sngFormZahl As Single
                clsGlobal.libSchaft.Formigkeitszahl(CInt(clsGlobal.ghtBAFormigkeit(baum.Ba)), intIDForm, sngFormZahl)
                ' Only trees with a positive form factor enter the count-weighted mean that
                ' decides the form class.
                If sngFormZahl > 0 Then
                    baum.Formigkeitszahl = sngFormZahl
                    sumN += baum.Anzahl : sumF += baum.Anzahl * sngFormZahl
                End If
            End If
            arlBaum(i) = baum
        Next
        If sumN > 0 Then
            Dim FQ As Object = clsGlobal.GetFormQ03Komponente()
            BaKoll.FormStufeID = FQ.GetFormstufe(sumF / sumN)
        End If
        ' The compartment biomass is computed after all trees have their heights, and it uses its
        ' own component.
        Biomasse(arlBaum)
    End Sub

    ''' <summary>Grundflächenmittelstamm: Wurzel aus dem stammzahlgewogenen Mittel der BHD-Quadrate, auf 0,1 cm.</summary>
    Public Function FnDg(ByVal arlBaum As ArrayList) As Single
        Dim sumN As Double = 0, sumG As Double = 0
        For Each baum As clsGlobal.ModellBaum In arlBaum
            sumN += baum.Anzahl
            sumG += baum.Anzahl * baum.Bhd * baum.Bhd
        Next
        If sumN = 0 Then Return 0
        ' For example, 10 trees of 20 cm and 10 of 30 cm give √((4000 + 9000) / 20) = √650 ≈ 25.5
        ' cm.
        Return CSng(Math.Round(Math.Sqrt(sumG / sumN), 1))
    End Function

    ''' <summary>
    ''' Baumvolumen mit Rinde einschließlich Nichtderbholz über die Energieholz-Komponente; ohne
    ''' Ergebnis bleibt es beim Derbholzvolumen.
    ''' </summary>
    Public Sub EHVolumen(ByRef BaKoll As clsGlobal.stcBaKollektiv, ByVal arlBaum As ArrayList)
        Dim EH As Object = clsGlobal.GetEnergieholzKomponente()
        For i As Integer = 0 To arlBaum.Count - 1
            Dim baum As clsGlobal.ModellBaum = arlBaum(i)
            Dim sngVol As Single = EH.GetEnergieholzVolumen(CInt(clsGlobal.ghtBAEHolz(baum.Ba)), baum.Bhd, baum.Hoehe, baum.VolEfmmR)
            ' The energy wood volume is never smaller than the Derbholz Efm over bark. A component
            ' result of 0 or less keeps VolEfmmR.
            baum.VolBaumEfmmR = If(sngVol > baum.VolEfmmR, sngVol, baum.VolEfmmR)
            arlBaum(i) = baum
        Next
    End Sub

    ''' <summary>
    ''' Biomasse der Kompartimente je Modellbaum (kg) aus BHD und Höhe über clsBiomasseKompartiment
    ''' (Stammdaten zDef_BioKompBA/zDef_BioKompKoeff).
    ''' </summary>
    Public Sub Biomasse(ByVal arlBaum As ArrayList)
        Dim BM As New clsBiomasseKompartiment
        For i As Integer = 0 To arlBaum.Count - 1
            Dim baum As clsGlobal.ModellBaum = arlBaum(i)
            ' The single BM instance holds the results of its last Set call, so the properties are
            ' read right after it for the same tree.
            BM.SetBiomasseAlleKompartimente(baum.Ba, baum.Bhd, baum.Hoehe)
            baum.BiomasseKompartimente_kg = BM.BiomasseBaumGesamt
            baum.BiomasseStock_kg = BM.BiomasseStock : baum.BiomasseStockrinde_kg = BM.BiomasseStockrinde : baum.BiomasseStockMitRinde_kg = BM.BiomasseStockMitRinde
            baum.BiomasseDerbGesamt_kg = BM.BiomasseDerbGesamt : baum.BiomasseRindeDerbGesamt_kg = BM.BiomasseRindeDerbGesamt : baum.BiomasseDerbGesamtMitRinde_kg = BM.BiomasseDerbGesamtMitRinde
            baum.BiomasseNichtDerbMitRinde_kg = BM.BiomasseNichtDerbMitRinde : baum.BiomasseNadeln_kg = BM.BiomasseNadeln
            arlBaum(i) = baum
        Next
    End Sub

    ''' <summary>Lädt die Schaftform-/Rindenkomponente und setzt den Schaft des Baumes; False, wenn er nicht darstellbar ist.</summary>
    Friend Function SetzeSchaft(ByVal baum As clsGlobal.ModellBaum) As Boolean
        ' The shared components are loaded on first use. libSchaft then describes the tree set
        ' last, so every later GetSchaftDx call reads this tree.
        If clsGlobal.libSchaft Is Nothing Then clsGlobal.libSchaft = clsGlobal.GetSchaftkomponente()
        If clsGlobal.libRinde Is Nothing Then clsGlobal.libRinde = clsGlobal.GetRindenKomponente()
        Dim intErr As Integer
        ' The stem is set from BHD at 1.3 m and D7 at 7 m for the species' stem form.
        clsGlobal.libSchaft.SetSchaft(CInt(clsGlobal.ghtBASchaftform(baum.Ba)), baum.Bhd, 1.3!, baum.D7, 7.0!, baum.Hoehe, intErr)
        ' An error code of 0 or less counts as success.
        Return intErr <= 0
    End Function

    ''' <summary>Höhe (m), in der der gesetzte Schaft den Durchmesser mit Rinde erreicht (Bisektion).</summary>
    Friend Function FnHoeheBeiDurchmesser(ByVal sngD_cm As Single, ByVal sngHoehe_m As Single) As Single
        Dim u As Single = 0, o As Single = sngHoehe_m
        ' If the ground diameter is already at or below the limit, the height is 0 and the
        ' integrated volume becomes 0.
        If clsGlobal.libSchaft.GetSchaftDx(0) <= sngD_cm Then Return 0
        ' Thirty halvings shrink the interval to the tree height / 2^30. The bisection relies on
        ' the diameter falling with height.
        For k As Integer = 1 To 30
            Dim m As Single = (u + o) / 2
            If clsGlobal.libSchaft.GetSchaftDx(m) > sngD_cm Then u = m Else o = m
        Next
        ' u is the highest tested height at which the diameter still exceeds the limit.
        Return u
    End Function

    ''' <summary>Schaftvolumen (m³) des gesetzten Schaftes zwischen zwei Höhen, mit oder ohne Rinde.</summary>
    Friend Function FnSchaftVolumen(ByVal baum As clsGlobal.ModellBaum, ByVal sngVon_m As Single, ByVal sngBis_m As Single, ByVal blnMitRinde As Boolean) As Single
        Dim sngVol As Double = 0
        Dim h As Single = sngVon_m
        ' This is a midpoint rule over 0.1 m slices, with the last slice shortened so that it ends
        ' exactly at sngBis_m. For example, 0 to 10.25 m gives 102 full slices and one of 0.05 m.
        Do While h < sngBis_m
            Dim dh As Single = Math.Min(SCHRITT_M, sngBis_m - h)
            Dim sngD As Single = FnDurchmesser(baum, h + dh / 2, blnMitRinde)
            sngVol += sngD * sngD * clsGlobal.constPI4 * dh
            h += dh
        Loop
        Return CSng(sngVol)
    End Function

    ''' <summary>Durchmesser (cm) des gesetzten Schaftes in der Höhe, mit oder ohne Rinde.</summary>
    Friend Function FnDurchmesser(ByVal baum As clsGlobal.ModellBaum, ByVal sngH_m As Single, ByVal blnMitRinde As Boolean) As Single
        Dim sngD As Single = clsGlobal.libSchaft.GetSchaftDx(sngH_m)
        If blnMitRinde Then Return sngD
        ' Bark is removed through the bark component, using the species' bark code, the tree
        ' height and the measuring height.
        Return clsGlobal.libRinde.DuOhneRinde_cm(CInt(clsGlobal.ghtBARinde(baum.Ba)), baum.Hoehe, sngH_m, sngD)
    End Function

End Module
