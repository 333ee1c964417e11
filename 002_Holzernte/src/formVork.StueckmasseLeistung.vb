Partial Public Class formVork

    ''' <summary>
    ''' Stückmasse der aktuellen Teilarbeit (Leistung bei Zeitlohn, 32.vb): wie in clsM6.
    ''' </summary>
    Private Sub BerechneStueckmasse(ByVal intHiebID As Integer, ByVal oTeilarbeit As clsTeilarbeit)
        clsM6.BerechneStueckmasse(intHiebID, oTeilarbeit)
    End Sub

    ''' <summary>
    ''' Zeitbedarf Arbeiter/Motorsäge und Maschinenleistung aus dem Zeittarif (clsPlausiM6.Leistung).
    ''' </summary>
    Private Sub Leistung(ByVal oZeit As clsKosten.Zeit, ByRef sngArbeiter As Single, ByRef sngMotorsaege As Single, _
                         ByRef sngLeistungMaschine As Single, ByRef blnFehler As Boolean)
        M6Plausi.Leistung(oZeit, sngArbeiter, sngMotorsaege, sngLeistungMaschine, blnFehler)
    End Sub

End Class
