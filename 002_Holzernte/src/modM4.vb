Imports System.Data.OleDb

''' <summary>
''' Modul M4 (Loseinteilung): schneidet die sortierten Modellbäume (M3Modellbaum) vom Stock aufwärts
''' in die Sortimente der Lose (M4Los) nach deren Priorität, bei Hieben mit Wertoptimierung über
''' modOptimierung. Schreibt M4Sortenstueck, M4Schnittstueck, die Arbeitskopie von M4Los,
''' ResSorterloes (mit den nicht sortierten Resten als Lose -1 bis -6), M5ResLos(Klasse) und die
''' Sortenvolumen in ResBaKollHieb und ResBaHieb.
''' </summary>
Module modM4

    ''' <summary>Stockhöhe in m, ab der ausgehalten wird.</summary>
    Private Const STOCKHOEHE_M As Single = 0.3
    ''' <summary>Restlose: nicht sortiertes Derbholz unter dem Zopf, verwertbares Derbholz über dem Zopf, X-Holz, Energieholz, Reisig ohne Nutzung.</summary>
    Private Const LOS_REST As Short = -1, LOS_ZOPF As Short = -2, LOS_XHOLZ As Short = -3, LOS_ENERGIEHOLZ As Short = -4, LOS_REISIG As Short = -6

    Private arlKlassenHKS As ArrayList
    Private intSortimentID As Integer
    ''' <summary>Energieholznutzung (M4EnergieHolzNutzung) der Baumartengruppe des Kollektivs in Arbeit.</summary>
    Private EnergieHolz As clsGlobal.stcEnergieHolzNutz

    Public Function StartM4(ByVal IDHieb As Integer, ByVal blnProtokoll As Boolean, ByVal blnErgebnisSchreiben As Boolean) As String
        Dim Hieb As New clsGlobal.stcHieb
        Dim arlBaKoll As New ArrayList
        Dim arlSorten As New ArrayList
        Dim arlSchnitt As New ArrayList
        Try
            If clsGlobal.sngDerbholzgrenze_cmmR = 0 Then clsGlobal.sngDerbholzgrenze_cmmR = clsDB.GetDerbholzGrenzeStandard
            Hieb.HiebID = IDHieb
            clsDB.ReadM1HiebID(Hieb)
            clsDB.ReadM2BaKollInfo(IDHieb, arlBaKoll)
            arlKlassenHKS = New ArrayList
            clsDB.ReadDef1KlasseHKS(arlKlassenHKS)
            intSortimentID = 0

            clsDB.DeleteM4LosWork(IDHieb)
            clsDB.DeleteTabelleWork("M4Sortenstueck")
            clsDB.DeleteTabelleWork("M4Schnittstueck")
            Dim tblLosAlle As DataTable = Nothing
            clsDB.ReadM4Los(IDHieb, tblLosAlle)
            clsDB.InsertWorkM4Los(tblLosAlle)
            If blnErgebnisSchreiben Then clsDB.DeleteM4ResSorterloes(IDHieb)

            For Each BaKoll As clsGlobal.stcBaKollektiv In arlBaKoll
                Dim Key As clsGlobal.stcKeyKollektiv
                Key.IdHieb = IDHieb : Key.IdBa = BaKoll.Ba : Key.IdKollektiv = BaKoll.Kollektiv
                Dim tblLos As DataTable = Nothing
                clsDB.ReadM4Los(Key, tblLos)
                Dim arlBaum As New ArrayList
                clsDB.ReadM3Modellbaum(Key, arlBaum)
                EnergieHolz = New clsGlobal.stcEnergieHolzNutz
                If Hieb.M4_EnergieHolzFlag Then clsDB.ReadM4EnergieholzNutzung(IDHieb, CShort(clsGlobal.ghtBANbLb(Key.IdBa)), EnergieHolz)
                If arlBaum.Count = 0 Then Return "FEHLER M4: Keine sortierten Modellbäume (Baumart " & Key.IdBa.ToString & ", Kollektiv " & Key.IdKollektiv.ToString & "), Güten neu berechnen !"

                Dim arlLose As New ArrayList
                For Each drLos As DataRow In tblLos.Rows
                    If CShort(drLos("IDLosNr")) > 0 AndAlso FnWert(drLos("HKSSorteID")) <> 5 Then arlLose.Add(drLos)
                Next
                Dim arlSortenKoll As New ArrayList
                Dim htRest As New Hashtable
                SortiereKollektiv(Key, Hieb, tblLos, arlBaum, arlSortenKoll, arlSchnitt, htRest)
                If blnProtokoll Then clsGlobal.ProtokollEintragSchreiben("M4 Hieb " & IDHieb.ToString & ", Baumart " & Key.IdBa.ToString & ", Kollektiv " & Key.IdKollektiv.ToString & ": " & arlSortenKoll.Count.ToString & " Sortenstücke")

                ' Jedes Los mit positiver Nummer (außer Energieholz) muss Sortimente erhalten
                For Each drLos As DataRow In arlLose
                    Dim v As DataRowVersion = If(drLos.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                    Dim shtLos As Short = CShort(drLos("IDLosNr", v))
                    Dim blnGefunden As Boolean = False
                    For Each s As clsGlobal.stcSortiment In arlSortenKoll
                        If s.LosNr = shtLos Then blnGefunden = True : Exit For
                    Next
                    If Not blnGefunden Then Return "FEHLER M4: Los " & shtLos.ToString & " (" & drLos("Sortiment", v).ToString & ", Baumart " & Key.IdBa.ToString & ", Kollektiv " & Key.IdKollektiv.ToString & ") erhält kein Sortiment !"
                Next
                arlSorten.AddRange(arlSortenKoll)
                If blnErgebnisSchreiben Then
                    InsertResSorterloes(Key, tblLos, arlSortenKoll, htRest)
                    clsDB.InsertEditResBaKollHieb(4, Key, BaKoll)
                End If
            Next

            clsDB.InsertWorkM4SortenStueck(arlSorten)
            clsDB.InsertWorkM4SchnittStueck(arlSchnitt)
            If blnErgebnisSchreiben Then
                clsDB.EditResSorterloes(IDHieb)
                clsDB.InsertEditResBaHieb(4, IDHieb)
                clsDB.DeleteM5ResLos(IDHieb)
                clsDB.DeleteM5ResLosKlasse(IDHieb)
                clsDB.InsertM5ResLos(IDHieb)
                clsDB.InsertM5ResLosKlasse(IDHieb)
            End If
            Return String.Empty
        Catch ex As Exception
            clsGlobal.FehlerAusgabe(ex, False)
            Return "FEHLER M4: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Schneidet alle Bäume eines Kollektivs; Bäume, die die Optimierung bei einem vollen Los teilt,
    ''' werden aus der Warteliste weiter geschnitten. Die Reste je Restlos werden in htRest summiert
    ''' (Anzahl, Vol_EfmoR, Vol_EfmmR).
    ''' </summary>
    Private Sub SortiereKollektiv(ByVal Key As clsGlobal.stcKeyKollektiv, ByVal Hieb As clsGlobal.stcHieb, ByVal tblLos As DataTable, ByVal arlBaum As ArrayList,
                                  ByVal arlSorten As ArrayList, ByVal arlSchnitt As ArrayList, ByVal htRest As Hashtable)
        Dim slLosVolumen As New SortedList
        For Each drLos As DataRow In tblLos.Rows
            If IsDBNull(drLos("MengeMax")) OrElse CSng(drLos("MengeMax")) <= 0 Then drLos("MengeMax") = Single.MaxValue
            slLosVolumen(CShort(drLos("IDLosNr"))) = 0.0!
        Next
        tblLos.AcceptChanges()

        Dim tblOpti As DataTable = Nothing
        If Hieb.M4_OptimierungsartID = clsGlobal.enuOptimierungsArt.ZopfPreis Or Hieb.M4_OptimierungsartID = clsGlobal.enuOptimierungsArt.Steuerwert Then
            tblOpti = modOptimierung.FnGetAuftragsListe(Key, Hieb.M4_OptimierungsartID)
            If tblOpti IsNot Nothing AndAlso tblOpti.Rows.Count = 0 Then tblOpti = Nothing
        End If

        Dim arlWarte As New ArrayList
        For Each b As clsGlobal.ModellBaum In arlBaum
            Dim baum As clsGlobal.ModellBaum = b
            If Not modM2.SetzeSchaft(baum) Then Continue For
            Abschnitte(baum)
            baum.HoeheAkt = STOCKHOEHE_M
            If baum.Xlang Then
                Rest(htRest, LOS_XHOLZ, baum, baum.HoeheAkt, baum.HoeheAkt + baum.XholzLaenge)
                baum.HoeheAkt += baum.XholzLaenge
            End If
            arlWarte.Add(baum)
            Do While arlWarte.Count > 0
                baum = arlWarte(0)
                arlWarte.RemoveAt(0)
                modM2.SetzeSchaft(baum)
                Dim blnLosVoll As Boolean = False
                If tblOpti IsNot Nothing Then
                    Dim sngHoehe As Single = baum.HoeheAkt
                    modOptimierung.OptimierungBaum(Key, baum, tblOpti, arlSorten, arlSchnitt, sngHoehe, slLosVolumen, tblLos, arlWarte, blnLosVoll)
                    baum.HoeheAkt = sngHoehe
                Else
                    SortiereBaum(Key, baum, tblLos, slLosVolumen, arlSorten, arlSchnitt)
                End If
                If Not blnLosVoll Then BaumRest(htRest, baum)
            Loop
        Next
    End Sub

    ''' <summary>Güteabschnitte des Baumes: Güte 1 und 2 mit ihren Längen, darüber Güte 3 bis zum Zopf.</summary>
    Private Sub Abschnitte(ByRef baum As clsGlobal.ModellBaum)
        Dim sngTop As Single = If(baum.HoeheAzopf > 0, baum.HoeheAzopf, baum.HoeheDerbholz)
        Dim h1 As Single = If(baum.Laenge_1 > 0, Math.Min(STOCKHOEHE_M + baum.Laenge_1, sngTop), sngTop)
        Dim h2 As Single = Math.Min(h1 + baum.Laenge_2, sngTop)
        ReDim baum.Abschnitt(2)
        baum.Abschnitt(0).HoeheAnfang = 0 : baum.Abschnitt(0).HoeheEnde = h1 : baum.Abschnitt(0).Guete = baum.Guete_1
        baum.Abschnitt(1).HoeheAnfang = h1 : baum.Abschnitt(1).HoeheEnde = h2 : baum.Abschnitt(1).Guete = If(baum.Guete_2 > 0, baum.Guete_2, baum.Guete_3)
        baum.Abschnitt(2).HoeheAnfang = h2 : baum.Abschnitt(2).HoeheEnde = sngTop : baum.Abschnitt(2).Guete = baum.Guete_3
        For i As Integer = 0 To 2
            baum.Abschnitt(i).GueteIL = baum.GueteIL
        Next
        baum.AnzahlGueteAbschnitte = 3
    End Sub

    ''' <summary>Schlechteste (höchste) Güte der Abschnitte zwischen zwei Höhen.</summary>
    Private Function FnGueteStueck(ByVal baum As clsGlobal.ModellBaum, ByVal sngVon As Single, ByVal sngBis As Single) As Short
        Dim shtGuete As Short = 0
        For i As Integer = 0 To baum.AnzahlGueteAbschnitte - 1
            With baum.Abschnitt(i)
                If .HoeheEnde > sngVon AndAlso .HoeheAnfang < sngBis AndAlso .Guete > shtGuete Then shtGuete = .Guete
            End With
        Next
        Return shtGuete
    End Function

    ''' <summary>
    ''' Schneidet einen Baum ab der aktuellen Höhe: je Schnitt das erste Los in der Prioritätenfolge,
    ''' dessen Baumart-BHD, Güte, Länge und Durchmesser passen; die Länge ist die größte zulässige bis
    ''' zum Zopf bzw. Mindest-Zopfdurchmesser, auf die Rundung des Loses abgerundet, und, wenn sie die
    ''' Grenzen des Loses nicht einhält, die nächst kürzere in Schritten der Rundung bis zur Mindestlänge.
    ''' </summary>
    Private Sub SortiereBaum(ByVal Key As clsGlobal.stcKeyKollektiv, ByRef baum As clsGlobal.ModellBaum, ByVal tblLos As DataTable, ByVal slLosVolumen As SortedList,
                             ByVal arlSorten As ArrayList, ByVal arlSchnitt As ArrayList)
        Dim sngTop As Single = baum.Abschnitt(2).HoeheEnde
        Dim blnWeiter As Boolean = True
        Do While blnWeiter
            blnWeiter = False
            Dim h As Single = baum.HoeheAkt
            For Each drLos As DataRow In tblLos.Select("IDLosNr > 0", "Prioritaet, IDLosNr")
                Dim shtSorte As Short = CShort(FnWert(drLos("HKSSorteID")))
                If shtSorte = 5 Then Continue For
                If FnWert(drLos("BHDMin_cm")) > 0 AndAlso baum.Bhd < FnWert(drLos("BHDMin_cm")) Then Continue For
                If FnWert(drLos("BHDMax_cm")) > 0 AndAlso baum.Bhd > FnWert(drLos("BHDMax_cm")) Then Continue For
                Dim blnMitRinde As Boolean = Not IsDBNull(drLos("DmDzmRind")) AndAlso CBool(drLos("DmDzmRind"))

                ' größte Länge bis zum Zopf bzw. bis zum Mindest-Zopfdurchmesser des Loses
                Dim sngOben As Single = sngTop
                Dim sngDzMin As Single = FnWert(drLos("DzMin_cm"))
                If sngDzMin > 0 Then
                    Dim sngHz As Single = FnHoeheBeiDurchmesser(baum, sngDzMin, blnMitRinde)
                    If sngHz < sngOben Then sngOben = sngHz
                End If
                Dim sngL As Single = sngOben - h
                If FnWert(drLos("LaengeMax_m")) > 0 AndAlso sngL > FnWert(drLos("LaengeMax_m")) Then sngL = FnWert(drLos("LaengeMax_m"))
                Dim sngZugabe As Single = FnLaengenZugabe_m(drLos, sngL)
                If h + sngL + sngZugabe > sngOben Then sngL = sngOben - h - sngZugabe
                Dim sngRund As Single = FnWert(drLos("LaengeRund_m"))
                If sngRund > 0 Then sngL = CSng(Int(sngL / sngRund + 0.0001) * sngRund)
                ' von der größten Länge abwärts in Schritten der Rundung: die erste, die die Grenzen des Loses einhält
                Dim shtVon As Short = CShort(FnWert(drLos("GuetevonID"))), shtBis As Short = CShort(FnWert(drLos("GueteBisID")))
                Dim shtGuete As Short, blnPasst As Boolean = False
                Do While Not blnPasst
                    If sngL <= 0 OrElse sngL < FnWert(drLos("LaengeMin_m")) Then Continue For
                    sngZugabe = FnLaengenZugabe_m(drLos, sngL)

                    shtGuete = If(shtSorte = 2, CShort(baum.GueteIL), FnGueteStueck(baum, h, h + sngL))
                    ' bessere Güten gehen in die Mindestgüte des Loses ein (wie in modOptimierung)
                    blnPasst = Not (shtBis > 0 AndAlso shtGuete > shtBis)
                    If shtGuete < shtVon Then shtGuete = shtVon

                    Dim sngDm As Single = modM2.FnDurchmesser(baum, h + sngL / 2, blnMitRinde)
                    If FnWert(drLos("DmMin_cm")) > 0 AndAlso sngDm < FnWert(drLos("DmMin_cm")) Then blnPasst = False
                    If FnWert(drLos("DmMax_cm")) > 0 AndAlso sngDm > FnWert(drLos("DmMax_cm")) Then blnPasst = False
                    If FnWert(drLos("DzMax_cm")) > 0 AndAlso modM2.FnDurchmesser(baum, h + sngL, blnMitRinde) > FnWert(drLos("DzMax_cm")) Then blnPasst = False
                    If Not blnPasst Then sngL = If(sngRund > 0, CSng(Math.Round(sngL - sngRund, 3)), 0)
                Loop

                Dim stc As New clsGlobal.stcSortiment
                SetSortiment(sngL, shtGuete, drLos, baum, stc)
                ' Los voll: Los entfernen und mit dem nächsten Los weiter
                Dim shtLos As Short = stc.LosNr
                If CSng(slLosVolumen(shtLos)) + stc.Volumen_oR * baum.Anzahl > CSng(drLos("MengeMax")) Then
                    LosEntfernen(shtLos, slLosVolumen, tblLos)
                    blnWeiter = True
                    Exit For
                End If
                slLosVolumen(shtLos) = CSng(slLosVolumen(shtLos)) + stc.Volumen_oR * baum.Anzahl
                stc.Zugabe_cm = sngZugabe * 100
                arlSorten.Add(stc)
                arlSchnitt.Add(stc)
                baum.AnzahlSortimentAkt += 1S
                baum.HoeheAkt = h + sngL + sngZugabe
                blnWeiter = True
                Exit For
            Next
        Loop
    End Sub

    ''' <summary>Höhe, in der der Schaft den Durchmesser mit oder ohne Rinde erreicht.</summary>
    Private Function FnHoeheBeiDurchmesser(ByVal baum As clsGlobal.ModellBaum, ByVal sngD As Single, ByVal blnMitRinde As Boolean) As Single
        Dim u As Single = 0, o As Single = baum.Hoehe
        For k As Integer = 1 To 30
            Dim m As Single = (u + o) / 2
            If modM2.FnDurchmesser(baum, m, blnMitRinde) >= sngD Then u = m Else o = m
        Next
        Return u
    End Function

    ''' <summary>
    ''' Rest des Baumes nach dem Schneiden: Derbholz bis zum Zopf (Los -1), verwertbares Derbholz über dem
    ''' Zopf (Los -2) und das Nichtderbholz als Reisig (Los -6); bei Energieholznutzung geht vom Derbholz
    ''' der Derbholz-, vom Reisig der Reisig-Nutzungsanteil der Baumartengruppe ins Energieholz (Los -4).
    ''' </summary>
    Private Sub BaumRest(ByVal htRest As Hashtable, ByVal baum As clsGlobal.ModellBaum)
        Dim sngTop As Single = If(baum.HoeheAzopf > 0, baum.HoeheAzopf, baum.HoeheDerbholz)
        If baum.HoeheAkt < sngTop Then Rest(htRest, LOS_REST, baum, baum.HoeheAkt, sngTop, EnergieHolz.DerbholzNutzung)
        RestAddieren(htRest, LOS_ZOPF, baum.Anzahl, baum.VolAzopfoR * baum.Anzahl, baum.VolAzopfmR * baum.Anzahl, EnergieHolz.DerbholzNutzung)
        Dim sngNichtDerb As Single = (baum.VolBaumEfmmR - baum.VolEfmmR) * baum.Anzahl
        If sngNichtDerb > 0 Then RestAddieren(htRest, LOS_REISIG, baum.Anzahl, sngNichtDerb, sngNichtDerb, EnergieHolz.ReisigNutzung)
        If EnergieHolz.DerbholzNutzung > 0 OrElse EnergieHolz.ReisigNutzung > 0 Then RestAddieren(htRest, LOS_ENERGIEHOLZ, baum.Anzahl, 0, 0)
    End Sub

    Private Sub Rest(ByVal htRest As Hashtable, ByVal shtLos As Short, ByVal baum As clsGlobal.ModellBaum, ByVal sngVon As Single, ByVal sngBis As Single, Optional ByVal shtEnergie_pz As Short = 0)
        Dim f As Single = (1 - modM2.ERNTEVERLUST) * baum.Anzahl
        RestAddieren(htRest, shtLos, baum.Anzahl, modM2.FnSchaftVolumen(baum, sngVon, sngBis, False) * f, modM2.FnSchaftVolumen(baum, sngVon, sngBis, True) * f, shtEnergie_pz)
    End Sub

    ''' <summary>Addiert einen Rest in sein Restlos; der Anteil shtEnergie_pz (%) geht ins Energieholz (Los -4, ohne Anzahl).</summary>
    Private Sub RestAddieren(ByVal htRest As Hashtable, ByVal shtLos As Short, ByVal intAnzahl As Integer, ByVal sngVoloR As Single, ByVal sngVolmR As Single, Optional ByVal shtEnergie_pz As Short = 0)
        If shtEnergie_pz > 0 Then
            RestAddieren(htRest, LOS_ENERGIEHOLZ, 0, sngVoloR * shtEnergie_pz / 100, sngVolmR * shtEnergie_pz / 100)
            If shtEnergie_pz >= 100 Then Return
            sngVoloR *= 1 - shtEnergie_pz / 100 : sngVolmR *= 1 - shtEnergie_pz / 100
        End If
        Dim w() As Single = If(htRest.ContainsKey(shtLos), CType(htRest(shtLos), Single()), New Single() {0, 0, 0})
        w(0) += intAnzahl : w(1) += sngVoloR : w(2) += sngVolmR
        htRest(shtLos) = w
    End Sub

    ''' <summary>
    ''' Füllt das Sortenstück ab der aktuellen Baumhöhe: Mitten- und Zopfdurchmesser mit und ohne Rinde
    ''' (Mitte o. R. in Waldrundung), Volumen nach Huber aus Mittendurchmesser und Länge, Handelsklasse,
    ''' Los- und Baumdaten.
    ''' </summary>
    Public Sub SetSortiment(ByVal LaengeTei_m As Single, ByVal Guete As Short, ByVal Los As DataRow, ByVal Baum As clsGlobal.ModellBaum, ByRef Sortiment As clsGlobal.stcSortiment)
        Dim h As Single = Baum.HoeheAkt
        Dim shtSorte As Short = CShort(FnWert(Los("HKSSorteID")))
        intSortimentID += 1
        With Sortiment
            .IdHieb = Baum.Hieb : .IdBa = Baum.Ba : .IdKollektiv = Baum.Kollektiv
            .Id = intSortimentID
            .BaumNr = Baum.Id : .BaumNrAnzahl = Baum.Anzahl
            .LosNr = CShort(Los("IDLosNr"))
            .Laenge = LaengeTei_m
            .Guete = Guete
            .AnzahlStueck = 1 : .AnzahlStueckLang = 1
            .DmmR = modM2.FnDurchmesser(Baum, h + LaengeTei_m / 2, True)
            .DmoR = clsGlobal.FnWaldRundung(True, modM2.FnDurchmesser(Baum, h + LaengeTei_m / 2, False), shtSorte)
            .DzmR = modM2.FnDurchmesser(Baum, h + LaengeTei_m, True)
            .DzoR = modM2.FnDurchmesser(Baum, h + LaengeTei_m, False)
            .Volumen_mR = .DmmR * .DmmR * clsGlobal.constPI4 * LaengeTei_m
            .Volumen_oR = .DmoR * .DmoR * clsGlobal.constPI4 * LaengeTei_m
            .DmmRoA = .DmmR : .DmoRoA = .DmoR : .Volumen_mRoA = .Volumen_mR : .Volumen_oRoA = .Volumen_oR : .Laenge_oA_m = LaengeTei_m
            .HKSKlasse = FnHKSKlasse(.DmmR, .DmoR)
            .LosSorteID = shtSorte
            .LosEntrindet = CBool(FnWert(Los("Entrindet")))
            .LosAbgelaengt = CBool(FnWert(Los("Abgelaengt")))
            .LosVermessen = CBool(FnWert(Los("Vermessen")))
            .KurzHolz = .LosAbgelaengt
            .BaumBHD_cm = Baum.Bhd : .BaumSL_m = Baum.SL : .BaumHoehe_m = Baum.Hoehe
            .BaumHoeheZopf_m = Baum.HoeheAzopf : .BaumHoeheDgren_m = Baum.HoeheDerbholz : .BaumAZopf_cm = Baum.Azopf
            .BaumBHDoA_cm = Baum.Bhd : .BaumHoeheoA_m = Baum.Hoehe : .BaumHoeheZopfoA_m = Baum.HoeheAzopf : .BaumAZopfoA_cm = Baum.Azopf
            .Lage = 1
        End With
    End Sub

    ''' <summary>Handelsklasse (Def1KlasseHKS) zum Mittendurchmesser, je Klasse mit oder ohne Rinde gemessen.</summary>
    Private Function FnHKSKlasse(ByVal sngDmmR As Single, ByVal sngDmoR As Single) As Short
        For Each kl As clsGlobal.stcHandelsKlassen In arlKlassenHKS
            Dim d As Single = Int(If(kl.DmMitRinde, sngDmmR, sngDmoR))
            If d >= kl.vonDm_cm AndAlso d <= kl.bisDm_cm Then Return kl.IDKlasse
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Längenzugabe (m) eines Loses bzw. einer HKS-Sorte: ZugabeWert in Prozent der Länge, wenn die
    ''' ZugabeEinheit "%" ist, sonst in cm, mindestens ZugabeMin_cm.
    ''' </summary>
    Public Function FnLaengenZugabe_m(ByVal HKS As DataRow, ByVal Laenge_m As Double) As Single
        Dim sngWert As Single = FnWert(HKS("ZugabeWert"))
        Dim sngZugabe_cm As Single
        If Not IsDBNull(HKS("ZugabeEinheit")) AndAlso HKS("ZugabeEinheit").ToString.Contains("%") Then
            sngZugabe_cm = CSng(Laenge_m * 100 * sngWert / 100)
        Else
            sngZugabe_cm = sngWert
        End If
        If sngZugabe_cm < FnWert(HKS("ZugabeMin_cm")) Then sngZugabe_cm = FnWert(HKS("ZugabeMin_cm"))
        Return sngZugabe_cm / 100
    End Function

    ''' <summary>Nimmt ein volles Los aus der Losliste und aus der Liste der Losvolumen.</summary>
    Public Sub LosEntfernen(ByVal LosNr As Short, ByVal slLosVolumenAkt As SortedList, ByVal tblLosListe As DataTable)
        For Each dr As DataRow In tblLosListe.Select("IDLosNr = " & LosNr.ToString)
            dr.Delete()
        Next
        If slLosVolumenAkt.ContainsKey(LosNr) Then slLosVolumenAkt.Remove(LosNr)
    End Sub

    ''' <summary>
    ''' ResSorterloes eines Kollektivs: je Los, Handelsklasse und Güte Stückzahl, Volumen, mittlerer
    ''' Durchmesser o. R. und mittlere Länge; dazu je Restlos eine Zeile.
    ''' </summary>
    Private Sub InsertResSorterloes(ByVal Key As clsGlobal.stcKeyKollektiv, ByVal tblLos As DataTable, ByVal arlSorten As ArrayList, ByVal htRest As Hashtable)
        Dim htSumme As New Hashtable
        For Each s As clsGlobal.stcSortiment In arlSorten
            Dim strKey As String = s.LosNr & "|" & s.HKSKlasse & "|" & s.Guete
            Dim w() As Single = If(htSumme.ContainsKey(strKey), CType(htSumme(strKey), Single()), New Single() {s.LosNr, s.HKSKlasse, s.Guete, s.LosSorteID, 0, 0, 0, 0, 0})
            Dim n As Single = s.AnzahlStueck * s.BaumNrAnzahl
            w(4) += n : w(5) += n * s.Volumen_oR : w(6) += n * s.Volumen_mR : w(7) += n * s.DmoR : w(8) += n * s.Laenge
            htSumme(strKey) = w
        Next
        For Each de As DictionaryEntry In htRest
            Dim r() As Single = de.Value
            htSumme("R" & de.Key.ToString) = New Single() {CShort(de.Key), 0, 0, 0, r(0), r(1), r(2), 0, 0}
        Next

        Dim strSQL As String = "INSERT INTO ResSorterloes (IDHieb, IDBa, IDKollektiv, IDLosNr, Prioritaet, GueteID, HKSKlasseID, ESTKlasseID, Anzahl, " &
            "mDm_cmoR, mLaenge_m, Vol_EfmoR, Vol_EfmmR, EinheitMengeID, HKSSorteID, PreisBetrag, NettoErloes, MwSt_Euro, Skonto, BruttoErloes, " &
            "Abschlagpz, SortenAnteilLos_pz, SortenAnteilGesamt_pz) VALUES (?, ?, ?, ?, ?, ?, ?, 0, ?, ?, ?, ?, ?, ?, ?, 0, 0, 0, 0, 0, 0, 0, 0)"
        For Each w As Single() In htSumme.Values
            Dim shtPrio As Short = 0, shtEinheit As Short = 0
            For Each dr As DataRow In tblLos.Select("IDLosNr = " & CShort(w(0)).ToString, "", DataViewRowState.CurrentRows Or DataViewRowState.Deleted)
                Dim v As DataRowVersion = If(dr.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                shtPrio = CShort(FnWert(dr("Prioritaet", v))) : shtEinheit = CShort(FnWert(dr("EinheitMengeID", v)))
            Next
            Dim n As Single = If(w(4) > 0 AndAlso w(0) > 0, w(4), 1)
            clsDB.FnBefehl(clsGlobal.cnnDbHieb, strSQL, Key.IdHieb, Key.IdBa, Key.IdKollektiv, CShort(w(0)), shtPrio, CShort(w(2)), CShort(w(1)),
                           CInt(w(4)), CSng(Math.Round(w(7) / n, 1)), CSng(Math.Round(w(8) / n, 2)), w(5), w(6), shtEinheit, CShort(w(3))).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>Zahl einer Zelle; NULL oder Nothing als 0 (auch für modM3 und modM5).</summary>
    Friend Function FnWert(ByVal o As Object) As Single
        If IsDBNull(o) OrElse o Is Nothing Then Return 0
        Return CSng(o)
    End Function

End Module
