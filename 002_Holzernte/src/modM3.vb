''' <summary>
''' Modul M3 (Aushaltung und Güte): Aufarbeitungszopf und verwertbares Derbholz der Modellbäume,
''' Aufteilung in Güte-Teilkollektive, X-Holz und Kronenbruch; schreibt M3Modellbaum und die
''' Zopfwerte in ResBaKollHieb, ResBaHieb und ResBhdVolumen.
''' </summary>
Module modM3

    ''' <summary>Güteklasse aus Def1Gueteklassen (ReadDef1GueteKlassen).</summary>
    Public Structure stcGueteVorgabe
        Dim BhdMinimum As Short
        Dim Qualitaet As Short
        Dim Sorte As Short
        Dim GueteID As Short
    End Structure

    Public Function StartmodM3(ByVal IDHieb As Integer) As String
        Dim arlBaKoll As New ArrayList
        Dim arlGueten As New ArrayList
        Dim intEntry As Integer = 0
        Try
            If clsGlobal.sngDerbholzgrenze_cmmR = 0 Then clsGlobal.sngDerbholzgrenze_cmmR = clsDB.GetDerbholzGrenzeStandard
            clsDB.ReadM2BaKollInfo(IDHieb, arlBaKoll)
            If arlBaKoll.Count = 0 Then Return "FEHLER M3: Keine Baumarten-Kollektive im Hieb " & IDHieb.ToString & " !"
            clsDB.ReadDef1GueteKlassen(arlGueten)
            Dim NVDaten(,,) As Single = clsGlobal.FnGetDatablockNVD
            clsDB.DeleteTabelleWork("M3Modellbaum")

            For i As Integer = 0 To arlBaKoll.Count - 1
                Dim BaKoll As clsGlobal.stcBaKollektiv = arlBaKoll(i)
                Dim Key As clsGlobal.stcKeyKollektiv
                Key.IdHieb = IDHieb : Key.IdBa = BaKoll.Ba : Key.IdKollektiv = BaKoll.Kollektiv
                Dim arlBaum As New ArrayList
                Dim shtBhdMax As Short = 0
                Dim intAnzahl As Integer
                clsDB.ReadM2Modellbaum(Key, arlBaum, shtBhdMax, intAnzahl)
                If arlBaum.Count = 0 Then
                    Return "FEHLER M3: Keine Modellbäume (Baumart " & BaKoll.Ba.ToString & ", Kollektiv " & BaKoll.Kollektiv.ToString & "), BHD-Verteilung neu berechnen !"
                End If
                BaKoll.BhdMaxModellBaum = shtBhdMax
                Aufarbeitungszopf(BaKoll, arlBaum)
                VerwertbaresDerbholz(NVDaten, BaKoll, arlGueten, arlBaum)
                clsDB.InsertM3Modellbaum(Key, arlBaum, intEntry)
                intEntry += arlBaum.Count
                clsDB.InsertEditResBaKollHieb(3, Key, BaKoll)
            Next

            clsDB.InsertEditResBaHieb(3, IDHieb)
            modM2.ResBhdVolumenSchreiben(3, IDHieb)
            Return String.Empty
        Catch ex As Exception
            clsGlobal.FehlerAusgabe(ex, False)
            Return "FEHLER M3: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Aufarbeitungszopf je Modellbaum nach der Zopfvorgabe (DefM0Aufarbeitungszopf): 1 Derbholzgrenze,
    ''' 2 nach BHD (DefM3KoeffAzopf) in den Grenzen des Kollektivs, sonst linear zwischen Zopf-Minimum beim
    ''' BHD-Minimum und Zopf-Maximum beim BHD-Maximum. Dazu die Höhen von Zopf und Derbholzgrenze und das
    ''' Derbholz oberhalb des Zopfes; das Kollektiv erhält den mittleren Zopf.
    ''' </summary>
    Public Sub Aufarbeitungszopf(ByRef BaKoll As clsGlobal.stcBaKollektiv, ByVal arlBaum As ArrayList)
        Dim sngDG As Single = clsGlobal.sngDerbholzgrenze_cmmR
        Dim shtIdAzopf As Short = clsDB.FnGetIdAzopf
        Dim stcAzopf() As clsGlobal.stcKoeffAzopf = Nothing
        If shtIdAzopf = 2 Then clsDB.ReadDefM3KoeffAzopf(stcAzopf)
        Dim sumN As Single = 0, sumZ As Single = 0

        For i As Integer = 0 To arlBaum.Count - 1
            Dim baum As clsGlobal.ModellBaum = arlBaum(i)
            Dim sngZopf As Single
            Select Case shtIdAzopf
                Case 1
                    sngZopf = sngDG
                Case 2
                    sngZopf = clsGlobal.FnGetAzopfDu(baum.Ba, CShort(baum.Bhd), stcAzopf)
                    If BaKoll.M3_AzopfMin > 0 AndAlso sngZopf < BaKoll.M3_AzopfMin Then sngZopf = BaKoll.M3_AzopfMin
                    If BaKoll.M3_AzopfMax > 0 AndAlso sngZopf > BaKoll.M3_AzopfMax Then sngZopf = BaKoll.M3_AzopfMax
                Case Else
                    If BaKoll.M3_BHDMax > BaKoll.M3_BHDMin Then
                        Dim sngT As Single = Math.Min(1, Math.Max(0, (baum.Bhd - BaKoll.M3_BHDMin) / (BaKoll.M3_BHDMax - BaKoll.M3_BHDMin)))
                        sngZopf = BaKoll.M3_AzopfMin + sngT * (BaKoll.M3_AzopfMax - BaKoll.M3_AzopfMin)
                    Else
                        sngZopf = BaKoll.M3_AzopfMin
                    End If
            End Select
            If sngZopf < sngDG Then sngZopf = sngDG
            baum.Azopf = CShort(Math.Round(sngZopf))

            baum.HoeheAzopf = 0 : baum.HoeheDerbholz = 0 : baum.VolAzopfmR = 0 : baum.VolAzopfoR = 0
            If modM2.SetzeSchaft(baum) Then
                baum.HoeheDerbholz = CSng(Math.Round(modM2.FnHoeheBeiDurchmesser(sngDG, baum.Hoehe), 2))
                baum.HoeheAzopf = CSng(Math.Round(modM2.FnHoeheBeiDurchmesser(baum.Azopf, baum.Hoehe), 2))
                baum.VolAzopfmR = modM2.FnSchaftVolumen(baum, baum.HoeheAzopf, baum.HoeheDerbholz, True) * (1 - modM2.ERNTEVERLUST)
                baum.VolAzopfoR = modM2.FnSchaftVolumen(baum, baum.HoeheAzopf, baum.HoeheDerbholz, False) * (1 - modM2.ERNTEVERLUST)
            End If
            sumN += baum.Anzahl : sumZ += baum.Anzahl * baum.Azopf
            arlBaum(i) = baum
        Next
        If sumN > 0 Then BaKoll.M3_MittlAzopf = CShort(Math.Round(sumZ / sumN))
    End Sub

    ''' <summary>
    ''' Teilt die Modellbäume nach der Güteansprache des Kollektivs: Qualität der BHD-Stufe (M3GueteBHD),
    ''' Güte-Teilkollektive mit Stammanteil, Güten und Längen (M3GueteStamm), Industrieholzgüte (M3GueteIL);
    ''' ohne Ansprache gilt die Güteklasse der Qualität nach BHD-Minimum (Def1Gueteklassen). Jedes
    ''' Teilkollektiv wird nach X-Holz- und Kronenbruchanteil weiter geteilt. Bei Kronenholz-Baumarten
    ''' zählt vom Derbholz über dem Zopf nur der genutzte Kronenanteil (Kronen-Nutzungsgrad) ohne den
    ''' Nichtverwertbar-Anteil der NV-Tafel, bei Kronenbruch nichts.
    ''' Bereits vorhandene Güten (externe Einzelbäume) bleiben.
    ''' </summary>
    Public Sub VerwertbaresDerbholz(ByVal NVDaten(,,) As Single, ByRef BaKoll As clsGlobal.stcBaKollektiv, ByVal arlGueten As ArrayList, ByVal arlBaum As ArrayList)
        Dim Key As clsGlobal.stcKeyKollektiv
        Key.IdHieb = If(arlBaum.Count > 0, CType(arlBaum(0), clsGlobal.ModellBaum).Hieb, 0)
        Key.IdBa = BaKoll.Ba : Key.IdKollektiv = BaKoll.Kollektiv
        Dim tblBHD As DataTable = Nothing, tblStamm As DataTable = Nothing, tblIL As DataTable = Nothing
        clsDB.ReadM3GueteVorgaben(Key, tblBHD, tblStamm, tblIL)
        Dim shtQualStandard As Short = clsDB.GetStandardQualitaet
        Dim blnKrone As Boolean = CBool(clsGlobal.ghtBAKrone(BaKoll.Ba))
        Dim shtNV As Short = CShort(clsGlobal.ghtBANVDerbholz(BaKoll.Ba))

        Dim arlNeu As New ArrayList
        For Each baum As clsGlobal.ModellBaum In arlBaum
            If baum.Guete_1 > 0 Then
                arlNeu.Add(baum)
                Continue For
            End If
            ' Qualität der BHD-Stufe: IDBHD ist die Obergrenze ("bis BHD cm", 999 das ganze Kollektiv), es gilt
            ' die erste Stufe, deren Grenze den BHD erreicht (Tabellen nach BHD absteigend, also die letzte passende)
            Dim shtQual As Short = shtQualStandard
            For Each dr As DataRow In tblBHD.Rows
                If CSng(dr("IDBHD")) >= baum.Bhd Then shtQual = CShort(dr("IDGQual"))
            Next
            baum.GueteKollektiv = shtQual
            baum.GueteIL = FnGuete(arlGueten, 2, shtQual, baum.Bhd)
            For Each dr As DataRow In tblIL.Rows
                If CShort(dr("IDGQual")) = shtQual Then baum.GueteIL = CShort(dr("IDGuete")) : Exit For
            Next
            If blnKrone Then baum.KronenNutzungsGrad = BaKoll.M3_KroneNutz

            ' Güte-Teilkollektive der ersten angesprochenen BHD-Stufe, deren Obergrenze den BHD erreicht
            Dim arlTeil As New ArrayList
            Dim sngStufe As Single = -1
            For Each dr As DataRow In tblStamm.Rows
                If CSng(dr("IDBHD")) >= baum.Bhd AndAlso CSng(dr("IDBHD")) <> sngStufe Then sngStufe = CSng(dr("IDBHD")) : arlTeil.Clear()
                If sngStufe >= 0 AndAlso CSng(dr("IDBHD")) = sngStufe Then arlTeil.Add(dr)
            Next

            Dim intRest As Integer = baum.Anzahl
            ' Güte-Längen in m oder (DefM3GueteLaenge 2) in % der Baumhöhe
            Dim sngLaenge As Single = If(BaKoll.M3_GueteLaengeID = 2, baum.Hoehe / 100, 1)
            If arlTeil.Count = 0 Then
                Dim shtGuete As Short = FnGuete(arlGueten, 1, shtQual, baum.Bhd)
                GueteTeilkollektiv(NVDaten, BaKoll, baum, intRest, shtGuete, 0, 0, 0, shtGuete, blnKrone, shtNV, arlNeu)
            Else
                For k As Integer = 0 To arlTeil.Count - 1
                    Dim dr As DataRow = arlTeil(k)
                    Dim intN As Integer = If(k = arlTeil.Count - 1, intRest, CInt(baum.Anzahl * FnWert(dr("StammAnt_pz")) / 100))
                    If intN > intRest Then intN = intRest
                    intRest -= intN
                    GueteTeilkollektiv(NVDaten, BaKoll, baum, intN, CShort(FnWert(dr("GueteID1"))), FnWert(dr("Laenge1_m")) * sngLaenge,
                                       CShort(FnWert(dr("GueteID2"))), FnWert(dr("Laenge2_m")) * sngLaenge, CShort(FnWert(dr("GueteID3"))), blnKrone, shtNV, arlNeu)
                Next
            End If
        Next

        BaKoll.M3VolAZopf_EfmmR = 0 : BaKoll.M3VolAZopf_EfmoR = 0 : BaKoll.AnzahlXLang = 0
        For Each baum As clsGlobal.ModellBaum In arlNeu
            BaKoll.M3VolAZopf_EfmmR += baum.Anzahl * baum.VolAzopfmR
            BaKoll.M3VolAZopf_EfmoR += baum.Anzahl * baum.VolAzopfoR
            If baum.Xlang Then BaKoll.AnzahlXLang += baum.Anzahl
        Next
        BaKoll.AnzahlModellBaeume = arlNeu.Count
        arlBaum.Clear()
        arlBaum.AddRange(arlNeu)
    End Sub

    ''' <summary>Legt die Bäume eines Güte-Teilkollektivs an: normal, X-Holz lang und mit Kronenbruch.</summary>
    Private Sub GueteTeilkollektiv(ByVal NVDaten(,,) As Single, ByVal BaKoll As clsGlobal.stcBaKollektiv, ByVal baum As clsGlobal.ModellBaum, ByVal intN As Integer,
                                   ByVal shtGuete1 As Short, ByVal sngLaenge1 As Single, ByVal shtGuete2 As Short, ByVal sngLaenge2 As Single, ByVal shtGuete3 As Short,
                                   ByVal blnKrone As Boolean, ByVal shtNV As Short, ByVal arlNeu As ArrayList)
        If intN <= 0 Then Exit Sub
        baum.Guete_1 = shtGuete1 : baum.Laenge_1 = sngLaenge1
        baum.Guete_2 = shtGuete2 : baum.Laenge_2 = sngLaenge2
        baum.Guete_3 = If(shtGuete3 > 0, shtGuete3, If(shtGuete2 > 0, shtGuete2, shtGuete1))

        Dim intX As Integer = 0
        If BaKoll.XholzAnteil > 0 AndAlso baum.Bhd >= BaKoll.XholzBHD Then intX = CInt(intN * BaKoll.XholzAnteil / 100)
        Dim intK As Integer = CInt((intN - intX) * BaKoll.M3_KbruchAnteil / 100)

        ' Kronenholz-Baumarten: verwertbar ist nur der genutzte Anteil der Krone ohne ihren Nichtverwertbar-Anteil
        If blnKrone AndAlso baum.VolAzopfmR > 0 Then
            Dim sngFaktor As Single = baum.KronenNutzungsGrad * 0.01!
            If shtNV = 1 Or shtNV = 2 Then sngFaktor *= 1 - clsGlobal.FnFaktorKroneAnteilNV(NVDaten, baum.Azopf, baum.Bhd, baum.Ba, baum.VolVfm, baum.VolAzopfmR)
            baum.VolAzopfmR *= sngFaktor
            baum.VolAzopfoR *= sngFaktor
        End If

        Dim normal As clsGlobal.ModellBaum = baum
        normal.Anzahl = intN - intX - intK
        normal.ZustandGuete = clsGlobal.enuZustand.Normal
        If normal.Anzahl > 0 Then arlNeu.Add(normal)
        If intX > 0 Then
            Dim x As clsGlobal.ModellBaum = baum
            x.Anzahl = intX : x.Xlang = True : x.XholzLaenge = BaKoll.XholzLaenge
            x.ZustandGuete = clsGlobal.enuZustand.XholzLang
            arlNeu.Add(x)
        End If
        If intK > 0 Then
            Dim kb As clsGlobal.ModellBaum = baum
            kb.Anzahl = intK : kb.Kronenbruch = True : kb.VolAzopfmR = 0 : kb.VolAzopfoR = 0
            kb.ZustandGuete = clsGlobal.enuZustand.Kronenbruch
            arlNeu.Add(kb)
        End If
    End Sub

    ''' <summary>Güteklasse einer Sorte (1 Stammholz, 2 Industrieholz) und Qualität mit dem größten BHD-Minimum bis zum BHD.</summary>
    Friend Function FnGuete(ByVal arlGueten As ArrayList, ByVal shtSorte As Short, ByVal shtQual As Short, ByVal sngBhd As Single) As Short
        Dim shtGuete As Short = 0, shtMin As Short = -1
        For Each g As stcGueteVorgabe In arlGueten
            If g.Sorte = shtSorte AndAlso g.Qualitaet = shtQual AndAlso g.BhdMinimum <= sngBhd AndAlso g.BhdMinimum > shtMin Then
                shtGuete = g.GueteID : shtMin = g.BhdMinimum
            End If
        Next
        Return shtGuete
    End Function

End Module
