Imports System.Data.OleDb

Partial Public Class clsDB

#Region "M6 Arbeitsverfahren"

    ''' <summary>
    ''' Schreibt die in InsertM6BaumSortenDaten gebildeten Modellbäume (clsGlobal.stcM6ModellBaum)
    ''' in die Arbeitstabelle M6Modellbaum. Vorhandene Zeilen bleiben stehen.
    ''' </summary>
    Public Shared Sub InsertM6Modellbaum(ByVal arlM6ModellBaum As ArrayList)

        Dim strSQL As String = "INSERT INTO M6Modellbaum (IdHieb, IdBa, IDKollektiv, BaumNr, BaumAnzahl, " & _
                 "SumVolVorrat_Vfm, SumVolDerb_EfmoR, SumVolAzopf_EfmoR, SumVolBaum_EfmmR, " & _
                 "SortVol_mitNvD_EfmoR, SortVol_ohneNvD_EfmoR, SortVol_ohneNvD_EfmmR, " & _
                 "KSV_StueckzahlSTH, KSV_StueckzahlKranAbgelaengt, KSV_StueckzahlKranUnvermessen, " & _
                 "IdBaumfallOderKranLaenge, BaumBHD, HKSKlasse, XHolzLang) " & _
                 "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?);"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        Dim cmd As New OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        For Each oBaum As clsGlobal.stcM6ModellBaum In arlM6ModellBaum
            ' Reihenfolge der Parameter = Reihenfolge der Spalten ("?" wird nach Position gebunden)
            cmd.Parameters.Clear()
            With oBaum
                cmd.Parameters.Add("@IdHieb", OleDbType.Integer).Value = .IdHieb
                cmd.Parameters.Add("@IdBa", OleDbType.SmallInt).Value = .IdBA
                cmd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt).Value = .IdKollektiv
                cmd.Parameters.Add("@BaumNr", OleDbType.SmallInt).Value = .BaumNr
                cmd.Parameters.Add("@BaumAnzahl", OleDbType.Single).Value = .BaumAnzahl
                cmd.Parameters.Add("@SumVolVorrat_Vfm", OleDbType.Single).Value = .SumVolVorrat_Vfm
                cmd.Parameters.Add("@SumVolDerb_EfmoR", OleDbType.Single).Value = .SumVolDerb_EfmoR
                cmd.Parameters.Add("@SumVolAzopf_EfmoR", OleDbType.Single).Value = .SumVolAzopf_EfmoR
                cmd.Parameters.Add("@SumVolBaum_EfmmR", OleDbType.Single).Value = .SumVolBaum_EfmmR
                cmd.Parameters.Add("@SortVol_mitNvD_EfmoR", OleDbType.Single).Value = .SortVol_mitNvD_EfmoR
                cmd.Parameters.Add("@SortVol_ohneNvD_EfmoR", OleDbType.Single).Value = .SortVol_ohneNvD_EfmoR
                cmd.Parameters.Add("@SortVol_ohneNvD_EfmmR", OleDbType.Single).Value = .SortVol_ohneNvD_EfmmR
                cmd.Parameters.Add("@KSV_StueckzahlSTH", OleDbType.SmallInt).Value = .KSV_StueckzahlSTH
                cmd.Parameters.Add("@KSV_StueckzahlKranAbgelaengt", OleDbType.SmallInt).Value = .KSV_StueckzahlKranAbgelaengt
                cmd.Parameters.Add("@KSV_StueckzahlKranUnvermessen", OleDbType.SmallInt).Value = .KSV_StueckzahlKranUnvermessen
                cmd.Parameters.Add("@IdBaumfallOderKranLaenge", OleDbType.SmallInt).Value = .IdLaenge_BaumfallOderKran
                cmd.Parameters.Add("@BaumBHD", OleDbType.Single).Value = .BaumBHD
                cmd.Parameters.Add("@HKSKlasse", OleDbType.SmallInt).Value = .HksKlasse
                ' Ja/Nein wie in der übrigen WorkDB als Zahl (ReadModellbaumForStueckmasseII vergleicht mit intTrue_WORK)
                cmd.Parameters.Add("@XHolzLang", OleDbType.SmallInt).Value = IIf(.XHolzLang, intTrue_WORK, intFalse_WORK)
            End With
            cmd.ExecuteNonQuery()
        Next

    End Sub

    ''' <summary>
    ''' Liest zur Zeiteinheit (M6Teilarbeit.ZeitEinheitID = DefM6EinheitZeit.IDEHZeitPK) die Kennung
    ''' motormanuell/maschinell und die Einheit IDEHZeit. Ohne Treffer bleiben beide Werte unverändert.
    ''' </summary>
    Public Shared Sub ReadDefM6EinheitZeit(ByVal intIDEHZeitPK As Integer, ByRef shtMotormanuellID As Short, ByRef shtEinheitID As Short)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmd As New OleDbCommand("SELECT IDMotormanuell, IDEHZeit FROM DefM6EinheitZeit WHERE IDEHZeitPK = ? ;", clsGlobal.cnnDbHieb)
        cmd.Parameters.Add("@IDEHZeitPK", OleDbType.SmallInt).Value = intIDEHZeitPK

        Dim reader As OleDbDataReader = cmd.ExecuteReader
        If reader.Read() Then
            If Not reader.IsDBNull(0) Then shtMotormanuellID = CShort(reader.GetValue(0))
            If Not reader.IsDBNull(1) Then shtEinheitID = CShort(reader.GetValue(1))
        End If
        reader.Close()

    End Sub

    ''' <summary>
    ''' Name der Maschine aus Def1Maschine; String.Empty, wenn die Maschine fehlt.
    ''' </summary>
    Public Shared Function GetDef1MaschineName(ByVal shtIDMasch As Short) As String

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmd As New OleDbCommand("SELECT MaschName FROM Def1Maschine WHERE IDMasch = ? ;", clsGlobal.cnnDbHieb)
        cmd.Parameters.Add("@IDMasch", OleDbType.SmallInt).Value = shtIDMasch

        Dim objName As Object = cmd.ExecuteScalar
        If objName Is Nothing OrElse IsDBNull(objName) Then Return String.Empty
        Return CStr(objName)

    End Function

    ''' <summary>
    ''' Liefert alle Teilarbeiten eines Hiebs als clsTeilarbeit (ohne Lose), nach IDTeilarbeit
    ''' sortiert. Die Eigenschaften prüfen beim Setzen ihren Wertebereich und füllen die Fehlerliste.
    ''' </summary>
    Public Shared Function GetM6Teilarbeiten(ByVal intHiebID As Integer) As ArrayList

        Dim arlTeilarbeiten As New ArrayList
        Dim strSQL As String = "SELECT IDTeilarbeit, TeilarbeitArtID, EinsatzID, LohnformID, Flaechenanteil_pz, " & _
                 "BegrenzungsartID, Begrenzung, BaID, SeilTarifID, ZeitTarifID, StckTarifID, MwSt_pz " & _
                 "FROM M6Teilarbeit WHERE IDHieb = ? ORDER BY IDTeilarbeit;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmd As New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        cmd.Parameters.Add("@IDHieb", OleDbType.Integer).Value = intHiebID

        Dim reader As OleDbDataReader = cmd.ExecuteReader
        While reader.Read()
            Dim oTeilarbeit As New clsTeilarbeit
            With oTeilarbeit
                ' ID zuerst, damit die Meldungen der folgenden Prüfungen die Nummer tragen
                .ID = CShort(reader.GetValue(0))
                If Not reader.IsDBNull(1) Then .TeilarbeitArtID = CShort(reader.GetValue(1))
                If Not reader.IsDBNull(2) Then .EinsatzartID = CShort(reader.GetValue(2))
                .LohnformID = IIf(reader.IsDBNull(3), 0, reader.GetValue(3))
                If Not reader.IsDBNull(4) Then .Flaechenanteil_pz = CShort(reader.GetValue(4))
                If Not reader.IsDBNull(5) Then .BegrenzungArtID = CShort(reader.GetValue(5))
                ' Begrenzung ist Text: der Wert (BHD bzw. HKS-Klasse) steht als Zahl darin
                If Not reader.IsDBNull(6) Then .BegrenzungWert = CShort(Val(reader.GetValue(6)))
                If Not reader.IsDBNull(7) Then .BaumartID = CShort(reader.GetValue(7))
                If Not reader.IsDBNull(8) Then .TarifIDSeil = CShort(reader.GetValue(8))
                If Not reader.IsDBNull(9) Then .TarifIDZeit = CShort(reader.GetValue(9))
                If Not reader.IsDBNull(10) Then .TarifIDStueck = CShort(reader.GetValue(10))
                If Not reader.IsDBNull(11) Then .MwSt_pz = CSng(reader.GetValue(11))
            End With
            arlTeilarbeiten.Add(oTeilarbeit)
        End While
        reader.Close()

        Return arlTeilarbeiten

    End Function

    ''' <summary>
    ''' Tarifwerte der Zeile von Def1TarifZeitWert bzw. Def1TarifStueckWert, in deren Bereich
    ''' BezugVon bis BezugBis der Bezugswert fällt (z.B. Stückmasse oder BHD). strSpalten nennt die
    ''' Wertspalten; Nothing, wenn keine Zeile passt.
    ''' </summary>
    Public Shared Function GetDef1TarifWertBezug(ByVal strTabelle As String, ByVal strSpalten As String, _
                                                 ByVal shtTarifID As Short, ByVal sngBezug As Single) As Single()

        Dim strSQL As String = "SELECT " & strSpalten & " FROM " & strTabelle & _
                 " WHERE IDTarifNr = ? AND BezugVon <= ? AND BezugBis >= ? ORDER BY BezugVon;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmd As New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        cmd.Parameters.Add("@IDTarifNr", OleDbType.SmallInt).Value = shtTarifID
        cmd.Parameters.Add("@BezugVon", OleDbType.Single).Value = sngBezug
        cmd.Parameters.Add("@BezugBis", OleDbType.Single).Value = sngBezug

        Return ErsteZeile(cmd)

    End Function

    ''' <summary>Werte der ersten Zeile einer Abfrage als Single (NULL als 0); Nothing ohne Zeile.</summary>
    Private Shared Function ErsteZeile(ByVal cmd As OleDbCommand) As Single()

        Dim sngWerte() As Single = Nothing
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        If reader.Read() Then
            ReDim sngWerte(reader.FieldCount - 1)
            For i As Integer = 0 To reader.FieldCount - 1
                If Not reader.IsDBNull(i) Then sngWerte(i) = CSng(reader.GetValue(i))
            Next
        End If
        reader.Close()

        Return sngWerte

    End Function

    ''' <summary>
    ''' Modellbäume des Hiebs aus M6Modellbaum (Baumart, Kollektiv, Anzahl, BHD, Kennung
    ''' Baumfall/Kranlänge, KSV-Stückzahlen). strFilter wird nach "IdHieb = ?" angehängt, leer
    ''' oder mit AND beginnend.
    ''' </summary>
    Public Shared Function ReadM6ModellbaeumeKSV(ByVal intHiebID As Integer, ByVal strFilter As String) As ArrayList

        Dim arlBaeume As New ArrayList
        Dim strSQL As String = "SELECT IdBa, IdKollektiv, BaumAnzahl, BaumBHD, IdBaumfallOderKranLaenge, " & _
                 "KSV_StueckzahlSTH, KSV_StueckzahlKranAbgelaengt, KSV_StueckzahlKranUnvermessen " & _
                 "FROM M6Modellbaum WHERE (M6Modellbaum.IdHieb = ? " & strFilter & ");"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        Dim cmd As New OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        cmd.Parameters.Add("@IdHieb", OleDbType.Integer).Value = intHiebID

        Dim reader As OleDbDataReader = cmd.ExecuteReader
        While reader.Read()
            Dim oBaum As New clsGlobal.stcM6ModellBaum
            With oBaum
                .IdHieb = intHiebID
                If Not reader.IsDBNull(0) Then .IdBA = CShort(reader.GetValue(0))
                If Not reader.IsDBNull(1) Then .IdKollektiv = CShort(reader.GetValue(1))
                If Not reader.IsDBNull(2) Then .BaumAnzahl = CShort(reader.GetValue(2))
                If Not reader.IsDBNull(3) Then .BaumBHD = CSng(reader.GetValue(3))
                If Not reader.IsDBNull(4) Then .IdLaenge_BaumfallOderKran = CShort(reader.GetValue(4))
                If Not reader.IsDBNull(5) Then .KSV_StueckzahlSTH = CShort(reader.GetValue(5))
                If Not reader.IsDBNull(6) Then .KSV_StueckzahlKranAbgelaengt = CShort(reader.GetValue(6))
                If Not reader.IsDBNull(7) Then .KSV_StueckzahlKranUnvermessen = CShort(reader.GetValue(7))
            End With
            arlBaeume.Add(oBaum)
        End While
        reader.Close()

        Return arlBaeume

    End Function

    ''' <summary>
    ''' Minuten je Baum des Seiltarifs KSV aus der BHD-Stufe von Def1TarifTabKSV (größtes D1_cm bis
    ''' zum BHD): Ndh Arbeiter/Motorsäge, Lbh ganzer Baum Arbeiter/Motorsäge, Lbh Stammholz
    ''' Arbeiter/Motorsäge; Nothing, wenn keine Stufe passt.
    ''' </summary>
    Public Shared Function GetDef1TarifTabKSV(ByVal sngBHD_cm As Single) As Single()

        Dim strSQL As String = "SELECT NdhArbZeit_MinpBaum, NdhMSZeit_MinpBaum, LbhBaumArbZeit_MinpBaum, LbhBaumMSZeit_MinpBaum, " & _
                 "LbhSthArbZeit_MinpBaum, LbhSthMSZeit_MinpBaum FROM Def1TarifTabKSV WHERE D1_cm <= ? ORDER BY D1_cm DESC;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmd As New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        cmd.Parameters.Add("@D1_cm", OleDbType.Single).Value = sngBHD_cm

        Return ErsteZeile(cmd)

    End Function

    ''' <summary>
    ''' Zusatzzeiten des Seiltarifs KSV (erste Zeile von Def1TarifTabKSVZusatz): Gesundschnitt Ndh
    ''' je Baum, Lbh je Stück Stammholz, Kran abgelängt, Kran unvermessen; ohne Zeile 0.
    ''' </summary>
    Public Shared Function GetDef1TarifTabKSVZusatz() As Single()

        Dim strSQL As String = "SELECT ZeitGesundschnittNdh_MinpBaum, ZeitLbhStammholz_MinpStk, ZeitLbhKranAbgelaengt_MinpStk, " & _
                 "ZeitLbhKranUnvermessen_MinpStk FROM Def1TarifTabKSVZusatz ORDER BY ID;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Return If(ErsteZeile(New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)), New Single(3) {})

    End Function

    ''' <summary>
    ''' Entfernungsstufe des MGV-Tarifs für eine Rückeentfernung: die Stufe der kleinsten
    ''' Entfernung_m des Tarifs, die die Entfernung erreicht, darüber die größte; ohne Zeile 0.
    ''' </summary>
    Public Shared Function GetMGVEntfStufe(ByVal shtTarifNr As Short, ByVal sngEntfernung_m As Single) As Short

        Dim shtStufe As Short = 0
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmd As New OleDbCommand("SELECT EntfStufe, Entfernung_m FROM Def1TarifTabMGV WHERE TarifNr = ? ORDER BY Entfernung_m;", clsGlobal.cnnDbHieb)
        cmd.Parameters.Add("@TarifNr", OleDbType.SmallInt).Value = shtTarifNr

        Dim reader As OleDbDataReader = cmd.ExecuteReader
        While reader.Read()
            If Not reader.IsDBNull(0) Then shtStufe = CShort(reader.GetValue(0))
            If Not reader.IsDBNull(1) AndAlso CSng(reader.GetValue(1)) >= sngEntfernung_m Then Exit While
        End While
        reader.Close()

        Return shtStufe

    End Function

#End Region

End Class
