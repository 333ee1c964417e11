''' <summary>
''' Plausibilitätsprüfung M6: prüft alle Teilarbeiten eines Hiebs vor der Kostenberechnung und
''' liefert die Leistung (Zeitbedarf bzw. Stückkosten) aus den Tarifen zur Stückmasse.
''' </summary>
Public Class clsPlausiM6

    Private blnVorkalkulation As Boolean
    Private oErrorList As New clsHEError

    ''' <summary>
    ''' MitMeldung: die Listen zeigt der Aufrufer selbst (formVork, clsSerie).
    ''' </summary>
    Public Sub New(ByVal Vorkalkulation As Boolean, ByVal MitMeldung As Boolean)
        blnVorkalkulation = Vorkalkulation
    End Sub

    Public Function GetFehlerliste() As ArrayList
        Return oErrorList.GetFehlerliste
    End Function

    Public Function GetHinweisliste() As ArrayList
        Return oErrorList.GetHinweisliste
    End Function

    ''' <summary>
    ''' Fehler: Lohnform/Flächenanteil außerhalb des Bereichs, Teilarbeit ohne Tarif bzw. ohne
    ''' EST-Stücksätze, Seillinie ohne Tarif. Hinweise: Stärkegrenze, fehlende Lose, Lohn = 0.
    ''' </summary>
    Public Sub StartPlausiAlleTeilarbeiten(ByVal intHiebID As Integer)

        Dim arlTeilarbeiten As ArrayList = GetM6Teilarbeiten(intHiebID)
        If arlTeilarbeiten.Count = 0 Then oErrorList.HinweisHinzufügen("M6; Hieb " & CStr(intHiebID) & ": keine Teilarbeiten erfasst")

        Dim htLTW As New Hashtable
        ReadDef1LohnTarif(htLTW)

        For Each oTeilarbeit As clsTeilarbeit In arlTeilarbeiten
            ReadM6TeilarbeitLos(intHiebID, oTeilarbeit)
            oTeilarbeit.CheckBegrenzungsartOk()
            Select Case oTeilarbeit.TeilarbeitArtID
                Case 10, 20, 35 To 100
                    If oTeilarbeit.GetLosListe.Count = 0 Then oTeilarbeit.HinweisHinzufügen("keine Lose zugeordnet")
            End Select

            If oTeilarbeit.TeilarbeitArtID = enuTeilarbeitArt.KombinierteSeillinienverfahren Then
                Dim oSeil As New clsKosten.SeilTarifKSV(oTeilarbeit)
                ReadM6TeilarbeitSeilKSV(intHiebID, oSeil)
                oSeil.CheckSeillinie(htLTW, Not blnVorkalkulation)
            Else
                Select Case oTeilarbeit.LohnformID
                    Case 1
                        Dim oZeit As New clsKosten.Zeit(oTeilarbeit)
                        ReadM6TeilarbeitZeit(intHiebID, oZeit)
                        If oZeit.TarifID <= 0 And oZeit.ZeitbedarfArbeiter <= 0 And oZeit.LeistungMaschine <= 0 Then
                            oTeilarbeit.FehlerHinzufügen("Keine Tarif-Angabe (Zeitlohn)")
                        End If
                        If oZeit.Lohn_EURh <= 0 Then oTeilarbeit.HinweisHinzufügen("Lohn = 0")
                    Case 2
                        Dim oStueck As New clsKosten.Stueck(oTeilarbeit)
                        ReadM6TeilarbeitStueck(intHiebID, oStueck)
                        If oStueck.TarifID <= 0 And oStueck.LohnKosten <= 0 And oStueck.SachKosten <= 0 Then
                            oTeilarbeit.FehlerHinzufügen("Keine Tarif-Angabe (Stücklohn)")
                        End If
                    Case 3
                        Dim oEST As New clsKosten.EST(oTeilarbeit)
                        ReadM6ESTStuecksatz(intHiebID, oEST)
                        If oEST.GetStücksatzListe.Count = 0 Then oTeilarbeit.FehlerHinzufügen("Keine EST-Stücksätze")
                End Select
            End If

            GetFehlerliste.AddRange(oTeilarbeit.GetFehlerliste)
            GetHinweisliste.AddRange(oTeilarbeit.GetHinweisliste)
        Next

    End Sub

    ''' <summary>
    ''' Zeitlohn: Zeitbedarf Arbeiter und Motorsäge (Std/Efm) und Leistung der Maschine (Efm/MAS)
    ''' aus dem Zeittarif zur Stückmasse der Teilarbeit, mit dem Zu-/Abschlag (für Leistungseinheiten
    ''' kehrt ReadM6TeilarbeitZeit sein Vorzeichen um). blnFehler: kein Tarifwert gefunden.
    ''' </summary>
    Public Sub Leistung(ByVal oZeit As clsKosten.Zeit, ByRef sngArbeiter As Single, ByRef sngMotorsaege As Single, _
                        ByRef sngLeistungMaschine As Single, ByRef blnFehler As Boolean)
        Dim sngBhd, sngStueckmasse, sngMasseVerwertet As Single
        oZeit.AktuStueckvolumen(GetStueckmasse(oZeit.Teilarbeit.ID), sngBhd, sngStueckmasse, sngMasseVerwertet)
        oZeit.BezugWert = sngStueckmasse

        ' Stückmasse außerhalb des Tarifs: erste bzw. letzte Stufe
        Dim sngVon, sngBis, sngDummy As Single
        GetDef1TarifZeitWertGrenzen(oZeit.TarifID, sngVon, sngBis, sngDummy, sngDummy, sngDummy, sngDummy, sngDummy, sngDummy)
        Dim sngWerte() As Single = GetDef1TarifWertBezug("Def1TarifZeitWert", "WertArbeiter, WertMSaege, WertLeistungMaschine", _
                                                         oZeit.TarifID, Math.Min(Math.Max(sngStueckmasse, sngVon), sngBis))
        blnFehler = sngWerte Is Nothing
        If blnFehler Then Exit Sub
        Dim sngZuschlag As Single = 1 + oZeit.Zuschlag_pz / 100
        sngArbeiter = sngWerte(0) * sngZuschlag
        sngMotorsaege = sngWerte(1) * sngZuschlag
        sngLeistungMaschine = sngWerte(2) * sngZuschlag
    End Sub

    ''' <summary>
    ''' Stücklohn: Lohn- und Sachkosten je Einheit aus dem Stücktarif zur Stückmasse (Efm je
    ''' Stück, auf 2 Stellen gerundet); den Zu-/Abschlag rechnet clsM6 dazu. blnFehler: kein Tarifwert gefunden.
    ''' </summary>
    Public Sub Leistung(ByVal oStueck As clsKosten.Stueck, ByRef sngLohnkosten As Single, ByRef sngSachkosten As Single, _
                        ByRef sngStueckmasse As Single, ByRef blnFehler As Boolean)
        sngStueckmasse = CSng(Int(GetStueckmasse(oStueck.Teilarbeit.ID).VolumenSorten_EfmoR * 100 + 0.5) * 0.01)

        Dim sngVon, sngBis, sngDummy As Single
        GetDef1TarifStueckWertGrenzen(oStueck.TarifID, sngVon, sngBis, sngDummy, sngDummy, sngDummy, sngDummy)
        Dim sngWerte() As Single = GetDef1TarifWertBezug("Def1TarifStueckWert", "Lohnkosten, Sachkosten", _
                                                         oStueck.TarifID, Math.Min(Math.Max(sngStueckmasse, sngVon), sngBis))
        blnFehler = sngWerte Is Nothing
        If blnFehler Then Exit Sub
        sngLohnkosten = sngWerte(0)
        sngSachkosten = sngWerte(1)
    End Sub

    Private Function GetStueckmasse(ByVal shtTeilarbeitID As Short) As clsM6.clsStueckmasse
        Return If(blnVorkalkulation, GetM6StueckmasseGesamt(shtTeilarbeitID), GetM6StueckmasseNKGesamt(shtTeilarbeitID))
    End Function

End Class
