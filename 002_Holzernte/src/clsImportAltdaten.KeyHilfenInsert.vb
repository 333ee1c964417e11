Imports System.Data.OleDb

Partial Public Class clsImportAltdaten

    ''' <summary>
    ''' Old five-part key of a harvest (FWJ, FA, FB, Hnr, Var) with the remark the form lists for it.
    ''' </summary>
    Public Class clsKeyAltdaten
        Public Property FWJ As Short
        Public Property FA As Short
        Public Property FB As Integer
        Public Property Hnr As Short
        Public Property Var As Short
        Public Property Bemerkung As String = String.Empty
    End Class

    ''' <summary>Collective of the imported species rows (Def1BaKollektiv).</summary>
    Public Enum enumKollektiv As Short
        Haupt_Wirtschaftsbaum = 1
    End Enum

    ''' <summary>Rounding of the diameters (M2BaKollInfo.BHDAbrundenID).</summary>
    Public Enum enumBHDAbrunden As Short
        Abrunden = 1
        mathGerunden = 2
    End Enum

    ''' <summary>Units of the quality length (1) and of the cut volume (2).</summary>
    Public Enum enumEinheit As Short
        Meter = 1
        Efm_o_Rinde_insgesamt = 2
    End Enum

    ' Part-work columns that M6Teilarbeit and Vor6Teilarbeit share, in the order of WerteTeilarbeit.
    Private Const SpaltenTeilarbeit As String = "BaID, TeilarbeitArtID, LohnformID, EinsatzID, Flaechenanteil_pz, BegrenzungsartID, Begrenzung, LNK_pz, Rotte, UnternehmerZu_pz, MwSt_pz, MwSt, ZeitStckMaschineID, ZeitStckBezugID, ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ZeitTarifID, ZeitEinheitID, ZeitFASproMAS, ZeitAnzahl, ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, ZeitESTLohn_EURh, ZeitESTMSSatz_EURh, ZeitSonstKosten_EUR, StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, StckSachkosten, StckDauer_h, ESTSockellohn_EURh, ESTSeilGarantieLohn_EURh, ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, ESTSeilGfaktMS_CtMin, ESTSeilZeitWerkzeug_EURh, ESTSeilZeitgrad_pz, ESTZuschlagA_pz, ESTZuschlagSth_pz, ESTVorliefEntfIL_m, ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell, ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, SeilTarifID, SeilRueckEntf, SeilKorrFakt, SeilZeitMietsatz_EURMAS, SeilZuschlagAodArb, SeilZuschlagBodMS"

    ''' <summary>
    ''' Builds the values for SpaltenTeilarbeit by position: element n goes to the n-th column name,
    ''' so adding, removing or reordering an entry here or in the constant shifts every later value
    ''' into the wrong column. Members are resolved at run time through late binding, so one routine
    ''' serves both the M6Teilarbeit and the VorgabeTeilarbeit objects, and a missing member fails
    ''' only when the call runs.
    ''' </summary>
    Private Function WerteTeilarbeit(ByVal o As Object) As Object()
        ' Property and column names differ in places: column MwSt takes FlagStckMwSt,
        ' ZeitESTLohn_EURh takes ZeitLohn_EURh and ESTEntrindetManuell takes
        ' FlagESTEntrindetManuell, so only the position links a value to its column.
        Return New Object() {o.BaID, o.TeilarbeitArtID, o.LohnformID, o.EinsatzID, o.Flaechenanteil_pz, o.BegrenzungsartID, o.Begrenzung, o.LNK_pz, o.Rotte, o.UnternehmerZu_pz, o.MwSt_pz, o.FlagStckMwSt, o.ZeitStckMaschineID, o.ZeitStckBezugID, o.ZeitStckBezug_Wert, o.ZeitStckZuschlag_pz, o.ZeitTarifID, o.ZeitEinheitID, o.ZeitFASproMAS, o.ZeitAnzahl, o.ZeitLeistungMaschine, o.ZeitArbZeit, o.ZeitMSZeit, o.ZeitLohn_EURh, o.ZeitESTMSSatz_EURh, o.ZeitSonstKosten_EUR, o.StckTarifID, o.StckEinheitID, o.StckAnzahl, o.StckLohnKosten, o.StckSachkosten, o.StckDauer_h, o.ESTSockellohn_EURh, o.ESTSeilGarantieLohn_EURh, o.ESTSeilVerdienstGrenze_EURh, o.ESTSeilGfaktArbeiter_CtMin, o.ESTSeilGfaktMS_CtMin, o.ESTSeilZeitWerkzeug_EURh, o.ESTSeilZeitgrad_pz, o.ESTZuschlagA_pz, o.ESTZuschlagSth_pz, o.ESTVorliefEntfIL_m, o.ESTVorliefEntfIS_m, o.ESTStosslaengeIS_m, o.FlagESTEntrindetManuell, o.ESTEntrindAbKlasseID, o.ESTEntrindimSaft_pz, o.ESTEntrindausserSaft_pz, o.ESTEntrindnachtraeglich_pz, o.SeilTarifID, o.SeilRueckEntf, o.SeilKorrFakt, o.SeilZeitMietsatz_EURMAS, o.SeilZuschlagAodArb, o.SeilZuschlagBodMS}
    End Function

#Region "Verbindungen und Lesen"

    ''' <summary>
    ''' Connection to one database of a Holzernte 7.1 installation, strName.MDB in the folder strPfad
    ''' (HIEB, Land or FORSTAMT). Nothing, with a logged message, when the file cannot be opened.
    ''' </summary>
    Private Function GetConnectionHiebHE71(ByVal strPfad As String, ByVal strName As String) As OleDbConnection
        ' Path.Combine joins folder and file name, so a folder with or without a trailing
        ' separator gives the same file; the Jet 4.0 provider opens .MDB files.
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.IO.Path.Combine(strPfad, strName & ".MDB"))
        ' Opening and closing at once only tests that the file can be reached. The connection
        ' comes back closed, and callers open it when they read.
        Try
            conn.Open()
            conn.Close()
            Return conn
        Catch ex As Exception
            ' The message carries the time, the database name and the folder. Callers receive
            ' Nothing and must check for it before they use the connection.
            ErrorImport.FehlerHinzufügen(Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetConnectionHiebHE71 !" & vbCrLf & " Datenbank " & strName & " in " & strPfad & ": " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' First value of the first row of a query, Nothing when there is none. The connection is left
    ''' in the state it had.
    ''' </summary>
    Private Function HoleWert(ByVal conn As OleDbConnection, ByVal strSQL As String, ByVal ParamArray Werte() As Object) As Object
        ' Remembering the incoming state lets a caller keep one connection open across many
        ' lookups. Only a connection opened here is closed again.
        Dim blnOffen As Boolean = (conn.State = ConnectionState.Open)
        If Not blnOffen Then conn.Open()
        Try
            Dim cmd As New OleDbCommand(strSQL, conn)
            ' OleDb binds '?' placeholders by position, not by name, so Werte must follow the
            ' order of the question marks in strSQL.
            For Each Wert As Object In Werte
                cmd.Parameters.AddWithValue("?", Wert)
            Next
            Dim rdr As OleDbDataReader = cmd.ExecuteReader()
            HoleWert = Nothing
            ' An empty result and a DBNull in the first column both give Nothing, so callers
            ' cannot tell a missing row from a null value. Any further rows or columns are
            ' ignored.
            If rdr.Read() AndAlso Not rdr.IsDBNull(0) Then HoleWert = rdr.GetValue(0)
            rdr.Close()
        Finally
            ' This runs even when the command throws, so a failed query does not leave behind a
            ' connection that was opened here. The exception still reaches the caller.
            If Not blnOffen Then conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the state, federal state and forest office numbers of the old installation from the
    ''' table INI of its FORSTAMT database. blnFehler is True, with a logged message, when they
    ''' cannot be read.
    ''' </summary>
    Private Sub ReadForstamtIni(ByRef shtStaatID As Short, ByRef shtBundeslandID As Short, ByRef shtForstamtID As Short, ByRef blnFehler As Boolean)
        ' It starts as failed, so every path except a fully read row leaves blnFehler True. That
        ' includes an exception thrown before the read.
        blnFehler = True
        Try
            conn71Forstamt.Open()
            Dim rdr As OleDbDataReader = New OleDbCommand("SELECT Staat_Nr, Land_Nr, Forstamt_Nr FROM INI", conn71Forstamt).ExecuteReader()
            If rdr.Read() Then
                ' CShort throws on DBNull or on a value outside the Short range. The Catch then
                ' logs it, and the ByRef arguments may be left partly assigned.
                shtStaatID = CShort(rdr.GetValue(0))
                shtBundeslandID = CShort(rdr.GetValue(1))
                shtForstamtID = CShort(rdr.GetValue(2))
                blnFehler = False
            Else
                ' Only the first INI row is read. An empty table is logged without a time stamp.
                ErrorImport.FehlerHinzufügen("Die Initialisierung [INI] der Altdaten (FORSTAMT) ist leer.")
            End If
            rdr.Close()
        Catch ex As Exception
            ErrorImport.FehlerHinzufügen(Now.ToLongTimeString & " - Fehler clsImportAltdaten.ReadForstamtIni !" & vbCrLf & " Meldung: " & ex.Message)
        Finally
            ' The connection is closed on every path, so the next reader of conn71Forstamt has to
            ' open it again.
            If conn71Forstamt IsNot Nothing Then conn71Forstamt.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Species data of the harvests (table Ba_Info of the old HIEB database); strFilter as for the
    ''' other reads. Nothing after a logged error.
    ''' </summary>
    Private Function GetTableBaInfo71Daten(ByVal strFilter As String) As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            ' strFilter is appended verbatim after the join on all five key columns, so it must be
            ' empty or start with a clause such as WHERE. Only Ba_Info rows whose key also has a
            ' Hieb_ID row are returned.
            Dim strSQL As String = "SELECT Ba_Info.* FROM Hieb_ID INNER JOIN Ba_Info ON (Hieb_ID.Var = Ba_Info.Var) AND (Hieb_ID.Hnr = Ba_Info.Hnr) AND (Hieb_ID.FB = Ba_Info.FB) AND (Hieb_ID.FA = Ba_Info.FA) AND (Hieb_ID.FWJ = Ba_Info.FWJ) " & strFilter
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()
            Dim da As New OleDbDataAdapter(New OleDbCommand(strSQL, conn71Hieb))
            dtblDaten = New DataTable
            da.Fill(dtblDaten)
        Catch ex As Exception
            ErrorImport.FehlerHinzufügen(Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableBaInfo71Daten !" & vbCrLf & " Meldung: " & ex.Message)
            ' A partly filled table is discarded, so callers get either the complete result or
            ' Nothing.
            dtblDaten = Nothing
        Finally
            ' Unlike HoleWert, this closes conn71Hieb in every case, even when the caller had it
            ' open before the call.
            conn71Hieb.Close()
        End Try
        Return dtblDaten
    End Function

    ''' <summary>Text (IDStaat) of the state number shtStaatID in Def1Staat; empty when unknown.</summary>
    Private Function GetStaatID(ByVal shtStaatID As Short) As String
        ' StaatNr is the numeric code read from the INI table. The IDStaat text it yields is what
        ' GetHerkunftID matches against.
        Dim Wert As Object = HoleWert(connDbHieb, "SELECT IDStaat FROM Def1Staat WHERE StaatNr = ?", shtStaatID)
        ' The empty string is the not-found signal that SetTabelleM1Hieb checks before it touches
        ' any row.
        If Wert Is Nothing Then Return String.Empty
        Return CStr(Wert)
    End Function

    ''' <summary>IDHerkunft of a forest office in Def1Forstamt, -1 when there is none.</summary>
    Private Function GetHerkunftID(ByVal strStaatID As String, ByVal shtBundeslandID As Short, ByVal intForstamtID As Integer) As Integer
        ' IDForstamt is compared as text, so the number goes through CStr. For example, forest
        ' office 12 is sought as "12".
        Dim Wert As Object = HoleWert(connDbHieb, "SELECT IDHerkunft FROM Def1Forstamt WHERE IDStaat = ? AND IDBL = ? AND IDForstamt = ?", strStaatID, shtBundeslandID, CStr(intForstamtID))
        ' -1 is the not-found value. SetTabelleM1Hieb treats negative results as missing but still
        ' passes 0 on to CheckHerkunftID.
        If Wert Is Nothing Then Return -1
        Return CInt(Wert)
    End Function

    ''' <summary>
    ''' True only when the given IDHerkunft exists as a row in Def1Forstamt.
    ''' </summary>
    Private Function CheckHerkunftID(ByVal intHerkunftID As Integer) As Boolean
        Return HoleWert(connDbHieb, "SELECT IDHerkunft FROM Def1Forstamt WHERE IDHerkunft = ?", intHerkunftID) IsNot Nothing
    End Function

    ''' <summary>
    ''' True only when the pair of origin and enterprise number exists together in Def1ForstBetrieb.
    ''' The number alone under another origin does not count.
    ''' </summary>
    Private Function CheckBetriebID(ByVal intHerkunftID As Integer, ByVal intFBNummer As Integer) As Boolean
        Return HoleWert(connDbHieb, "SELECT IDFBNummer FROM Def1ForstBetrieb WHERE IDHerkunft = ? AND IDFBNummer = ?", intHerkunftID, intFBNummer) IsNot Nothing
    End Function

    ''' <summary>True when a harvest with this old key (FWJ,FA,FB,Hnr,Var) is already in M1HiebID.</summary>
    Private Function CheckHiebschonImportiert(ByVal strImportAltdatenKey As String) As Boolean
        ' The key string must match exactly, so its field order and format must stay as
        ' SetTabelleM1Hieb builds them, for example "1998,4,2,15,2".
        Return HoleWert(connDbHieb, "SELECT IDHieb FROM M1HiebID WHERE ImportAltdatenKey = ?", strImportAltdatenKey) IsNot Nothing
    End Function

    ''' <summary>
    ''' New ID of an old key: its name in the Land database of the old installation, looked up by
    ''' name in the new table. The old ID stays, with a logged message, when either is missing.
    ''' </summary>
    Private Function GetNeueID(ByVal strSQL71 As String, ByVal strSQLNeu As String, ByVal shtAltID As Short) As Short
        ' In the first step, strSQL71 turns the old numeric ID into its name on the Land database.
        ' The name, not the number, links the two installations.
        Dim Name As Object = HoleWert(conn71Land, strSQL71, shtAltID)
        Dim NeuID As Object = Nothing
        ' The second step runs only when a name was found. The name is passed as text to the query
        ' on the new table.
        If Name IsNot Nothing Then NeuID = HoleWert(connDbHieb, strSQLNeu, CStr(Name))
        ' A failure at either step lands here. The old number is then returned unchanged as the
        ' new ID, and the mapping query is logged.
        If NeuID Is Nothing Then
            ErrorImport.FehlerHinzufügen("Keine Zuordnung für die Altdaten-ID " & shtAltID & " (" & strSQL71 & "), die ID wird übernommen.")
            Return shtAltID
        End If
        ' CShort throws OverflowException for IDs above 32767. That exception is not caught here.
        Return CShort(NeuID)
    End Function

    Private Function GetNeueBaumartID(ByVal shtBaAlt As Short) As Short
        ' Maps an old species number through its name in Baumarten to IDBa of Def1BaZuordnung,
        ' matching the name against the Germ column.
        Return GetNeueID("SELECT Baumart FROM Baumarten WHERE Ba_Nr = ?", "SELECT IDBa FROM Def1BaZuordnung WHERE Germ = ?", shtBaAlt)
    End Function

    Private Function GetNeueGueteID(ByVal shtGueteAlt As Short) As Short
        ' Maps an old quality number through its name in Guete to IDGuete of Def1Gueteklassen.
        Return GetNeueID("SELECT Guete FROM Guete WHERE Guete_Nr = ?", "SELECT IDGuete FROM Def1Gueteklassen WHERE Guete = ?", shtGueteAlt)
    End Function

    Private Function GetNeueStueckEinheitID(ByVal shtEinheitAlt As Short) As Short
        ' Maps an old piece-unit number through its name in Einheit_Stueck to IDEHStueck of
        ' DefM6EinheitStueck, matched on Germ.
        Return GetNeueID("SELECT Einheit FROM Einheit_Stueck WHERE Einheit_Nr = ?", "SELECT IDEHStueck FROM DefM6EinheitStueck WHERE Germ = ?", shtEinheitAlt)
    End Function

    ''' <summary>
    ''' Diameter type (DefM5DurchmesserArt) of a lot's value optimisation: the text in the old LosWert
    ''' rows of the harvest, species and lot, found by name. 0 when there is none.
    ''' </summary>
    Private Function GetOptimierungDurchmArt(ByVal Key As clsKeyAltdaten, ByVal strBaumartID As String, ByVal strLosNr As String, ByVal IDGuete As Object) As Short
        ' The LosWert row is found by the full five-part old key plus species and lot number.
        ' Species and lot arrive as strings, and CShort throws when they are not numeric.
        Dim Art As Object = HoleWert(conn71Hieb, "SELECT Durchmesserart FROM LosWert WHERE FWJ = ? AND FA = ? AND FB = ? AND Hnr = ? AND Var = ? AND Ba = ? AND Los_Nr = ?", Key.FWJ, Key.FA, Key.FB, Key.Hnr, Key.Var, CShort(strBaumartID), CShort(strLosNr))
        If Art Is Nothing Then Return 0
        ' The old text is matched against Germ. A text without a match gives 0, the same result as
        ' having no LosWert row at all.
        Dim ID As Object = HoleWert(connDbHieb, "SELECT IDDMArt FROM DefM5DurchmesserArt WHERE Germ = ?", CStr(Art))
        If ID Is Nothing Then Return 0
        Return CShort(ID)
    End Function

#End Region

#Region "Schreiben"

    ''' <summary>
    ''' Writes one row into the netHieb table strTabelle; the values go as parameters in the order
    ''' of strSpalten. A failed row is logged and gives False.
    ''' </summary>
    Private Function InsertZeile(ByVal strTabelle As String, ByVal strSpalten As String, ByVal ParamArray Werte() As Object) As Boolean
        Try
            ' The target connection is opened only if it is closed and is left open afterwards, so
            ' consecutive inserts share one open connection.
            If connDbHieb.State = ConnectionState.Closed Then connDbHieb.Open()
            ' One '?' is generated per value, so four values give "?, ?, ?, ?". strSpalten must
            ' name exactly as many columns in the same order; otherwise the database rejects the
            ' statement and the row is logged.
            Dim cmd As New OleDbCommand("INSERT INTO " & strTabelle & " (" & strSpalten & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", Werte.Length)) & ")", connDbHieb)
            For Each Wert As Object In Werte
                ' Nothing becomes DBNull, so unset reference values are written as SQL NULL.
                cmd.Parameters.AddWithValue("?", If(Wert, DBNull.Value))
            Next
            ' Each row runs on its own without a transaction, so rows written before a later
            ' failure stay in the table.
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ErrorImport.FehlerHinzufügen(Now.ToLongTimeString & " - Fehler clsImportAltdaten.InsertZeile: Datensatz konnte nicht in Tabelle [" & strTabelle & "] gespeichert werden ! Meldung: " & ex.Message)
            ' An error ends only this row. The Insert loops below ignore this result and carry on
            ' with the next object.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the harvest headers, each with the next free IDHieb, and records the new ID of each
    ''' old key in tblZuordnungHiebID; the other tables find their harvest there.
    ''' </summary>
    Private Sub InsertM1Hieb(ByVal alListe As ArrayList)
        ' Each element must be an M1Hieb. For Each casts it and throws InvalidCastException for
        ' any other type.
        For Each o As clsHieb.M1Hieb In alListe
            ' The next ID is read from the table before each row, so it depends on the previous
            ' row already being stored. If the highest IDHieb is 40, the first row gets 41 and,
            ' once stored, the second gets 42. After a failed insert, the same ID is tried again
            ' for the next row.
            Dim intIDHieb As Integer = clsDB.GetLastID("IDHieb", "M1HiebID") + 1
            If InsertZeile("M1HiebID", "IDHieb, IDHerkunft, IDFBNummer, IDKalkulationsart, Jahr, FAernte71, FBernte71, Hieb, Variante, VarInfo, Datenstand, FaName, FbName, Betriebsklasse, Distr, Abt, Be, Teilflaeche, Revier, DringID, NutzartID, Hiebsflaeche_ha, Selbstwerber, M2_ErhebungsArtID, M2_AnzProbe, M2_StichprobeFormID, M2_Groesse, M4_OptimierungsartID, M4_SortierungsartID, M4_EnergieHolzFlag, VerfahrensName, Modell, changeable, GesperrtU, ExterneDatei, ExterneTabelle, ImportAltdatenKey",
                           intIDHieb, o.IDHerkunft, o.IDFBNummer, o.IDKalkulationsart, o.Jahr, o.FAernte71, o.FBernte71, o.Hieb, o.Variante, o.VarInfo, o.Datenstand, o.FaName, o.FbName, o.Betriebsklasse, o.Distrikt, o.Abteilung, o.BehandlungsEinheit, o.Teilflaeche, o.Revier, o.DringlichkeitID, o.NutzartID, o.Hiebsflaeche_ha, o.FlagSelbstwerber, o.M2ErhebungsArtID, o.M2AnzProbe, o.M2StichprobeFormID, o.M2Groesse, o.M4OptimierungsartID, o.M4SortierungsartID, o.M4EnergieHolzFlag, o.VerfahrensName, o.FlagModell, o.Changeable, o.GesperrtU, o.ExterneDatei, o.ExterneTabelle, o.ImportAltdatenKey) Then
                ' A mapping row is added only after a successful insert, so a harvest that failed
                ' to save gets no entry and no new IDHieb. The values go in the table's column
                ' order, year, FA, FB, Hnr, Var and then the new IDHieb, with Hieb and Variante
                ' narrowed to Short.
                tblZuordnungHiebID.Rows.Add(o.Jahr, o.FAernte71, o.FBernte71, CShort(o.Hieb), CShort(o.Variante), intIDHieb)
            End If
        Next
    End Sub

    Private Sub InsertM2Ba(ByVal alListe As ArrayList)
        For Each o As clsHieb.M2BaInfo In alListe
            ' The result of InsertZeile is not checked, so a species row that fails to save is
            ' only logged.
            InsertZeile("M2BaInfo", "IDHieb, IDBa, Bemerkung, Datenstand", o.IDHieb, o.IDBa, o.Bemerkung, o.Datenstand)
        Next
    End Sub

    Private Sub InsertM2BaKoll(ByVal alListe As ArrayList)
        For Each o As clsHieb.M2BaKollInfo In alListe
            ' IDBa comes from IDBaumart and IDKollektiv from Kollektiv. The value list must keep
            ' the order of the column string, one value per name.
            InsertZeile("M2BaKollInfo", "IDHieb, IDBa, IDKollektiv, Aushieb, BHDAbrundenID, BHDVonBis, EinheitAushiebID, EinheitSLID, EKluppe, FStufeID, HoehenArtID, HStufeID, KurvenNr, M3_AzopfMax_cmmR, M3_AzopfMin_cmmR, M3_BHDMax_cmmR, M3_BHDMin_cmmR, M3_GueteLaengeID, M3_KbruchAnt_pz, M3_KroneNutz_pz, M3_TLaenge_m, M3_XholzAnteil_pz, M3_XholzBHD_cmmR, M3_XholzLaenge_m, mBHD_cmmR, MessHoehe_m, mHoehe_m, SchaetzartID, SLaenge, VerteilungsbreiteID",
                        o.IDHieb, o.IDBaumart, o.Kollektiv, o.Aushieb, o.BHDAbrundenID, o.BHDVonBis, o.EinheitAushiebID, o.EinheitSLID, o.EKluppe, o.FStufeID, o.HoehenArtID, o.HStufeID, o.KurvenNr, o.M3_AzopfMax_cmmR, o.M3_AzopfMin_cmmR, o.M3_BHDMax_cmmR, o.M3_BHDMin_cmmR, o.M3_GueteLaengeID, o.M3_KbruchAnt_pz, o.M3_KroneNutz_pz, o.M3_TLaenge_m, o.M3_XholzAnteil_pz, o.M3_XholzBHD_cmmR, o.M3_XholzLaenge_m, o.mBHD_cmmR, o.MessHoehe_m, o.mHoehe_m, o.SchaetzartID, o.SLaenge, o.VerteilungsbreiteID)
        Next
    End Sub

    Private Sub InsertM2Bhd(ByVal alListe As ArrayList)
        For Each o As clsHieb.M2BHD In alListe
            ' IDBa takes BaumartID and IDKollektiv takes KollektivID, the same mapping that the
            ' height, quality, lot and price inserts below use.
            InsertZeile("M2BHD", "IDHieb, IDBa, IDKollektiv, BHD_cmmR, Anzahl, AstfreieSL_m", o.IDHieb, o.BaumartID, o.KollektivID, o.BHD_cmmR, o.Anzahl, o.AstfreieSL_m)
        Next
    End Sub

    Private Sub InsertM2Hoehe(ByVal alListe As ArrayList)
        For Each o As clsHieb.M2Hoehe In alListe
            ' Each height row carries both IDBHD and BHD_cmmR next to species and collective, in
            ' this column order.
            InsertZeile("M2Hoehe", "IDHieb, IDBa, IDKollektiv, IDBHD, BHD_cmmR, Hoehe_m", o.IDHieb, o.BaumartID, o.KollektivID, o.IDBHD, o.BHD_cmmR, o.Hoehe_m)
        Next
    End Sub

    Private Sub InsertM3GueteBhd(ByVal alListe As ArrayList)
        For Each o As clsHieb.M3GueteBHD In alListe
            InsertZeile("M3GueteBHD", "IDHieb, IDBa, IDKollektiv, IDBHD, IDGQual, IDHerkunft", o.IDHieb, o.BaumartID, o.KollektivID, o.IDBHD, o.IDGQual, o.IDHerkunft)
        Next
    End Sub

    Private Sub InsertM3GueteStamm(ByVal alListe As ArrayList)
        For Each o As clsHieb.M3GueteStamm In alListe
            ' The three quality IDs and two lengths are written side by side in one row. Unset
            ' values become NULL through InsertZeile.
            InsertZeile("M3GueteStamm", "IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll, GueteID1, GueteID2, GueteID3, Laenge1_m, Laenge2_m, StammAnt_pz",
                        o.IDHieb, o.BaumartID, o.KollektivID, o.IDBHD, o.IDGueteKoll, o.GueteID1, o.GueteID2, o.GueteID3, o.Laenge1_m, o.Laenge2_m, o.StammAnt_pz)
        Next
    End Sub

    Private Sub InsertM3GueteIL(ByVal alListe As ArrayList)
        For Each o As clsHieb.M3GueteIL In alListe
            InsertZeile("M3GueteIL", "IDHieb, IDBa, IDKollektiv, IDGuete, IDGQual, IDHerkunft, StammAnt_pz", o.IDHieb, o.BaumartID, o.KollektivID, o.GueteID, o.IDGQual, o.IDHerkunft, o.StammAnt_pz)
        Next
    End Sub

    Private Sub InsertM4Los(ByVal alListe As ArrayList)
        For Each o As clsHieb.M4Los In alListe
            ' Lot rows take their collective from KollektivID, while InsertM5LosWert and
            ' InsertM6TALos write 0 for their lot references.
            InsertZeile("M4Los", "IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, Prioritaet, GuetevonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezGrID, ZugabeWert, ZugabeEinheit, LaengeRund_m, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, DmDzmRind, Entrindet, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, MengeMin, MengeMax, EinheitMengeID",
                        o.IDHieb, o.BaumartID, o.KollektivID, o.IDLosNr, o.Sortiment, o.HKSSorteID, o.Prioritaet, o.GuetevonID, o.GueteBisID, o.NaechstAbschnittGute, o.Klammerstamm, o.Baumfallende, o.KranBaum, o.KranWipfel, o.LaengeMin_m, o.LaengeMax_m, o.ZugBezGrID, o.ZugabeWert, o.ZugabeEinheit, o.LaengeRund_m, o.DmMin_cm, o.DmMax_cm, o.DzMin_cm, o.DzMax_cm, o.FlagDmDzmRind, o.Entrindet, o.Mittenring, o.Vermessen, o.Abgelaengt, o.Gesetzt, o.Abgelegt, o.MengeMin, o.MengeMax, o.EinheitMengeID)
        Next
    End Sub

    Private Sub InsertM4EnergieHolzNutzung(ByVal alListe As ArrayList)
        For Each o As clsHieb.M4EnergieHolzNutzung In alListe
            ' Energy-wood rows are keyed by species group (IDBaGr from IDBaumartGruppe) instead of
            ' species, and they carry no collective column.
            InsertZeile("M4EnergieHolzNutzung", "IDHieb, IDBaGr, DerbholzNutz_pz, Dmax_cmmR, ReisigNutz_pz", o.IDHieb, o.IDBaumartGruppe, o.DerbholzNutz_pz, o.Dmax_cmmR, o.ReisigNutz_pz)
        Next
    End Sub

    Private Sub InsertM5HolzPreis(ByVal alListe As ArrayList)
        For Each o As clsHieb.M5Holzpreis In alListe
            ' The target table is named M5Holzpreise, in the plural, although the method name is
            ' singular.
            InsertZeile("M5Holzpreise", "IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, OptiDuArtID, Sortiment, Kaeufer, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz",
                        o.IDHieb, o.BaumartID, o.KollektivID, o.IDLosNr, o.IDGuete, o.OptiDuArtID, o.Sortiment, o.Kaeufer, o.EinheitMengeID, o.EinheitErloesID, o.FlagDPreis, o.Dpreis, o.Skonto_pz, o.MwSt_pz)
        Next
    End Sub

    Private Sub InsertM5KlPreis(ByVal alListe As ArrayList)
        For Each o As clsHieb.M5KLPreis In alListe
            InsertZeile("M5KLPreise", "IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID, Preis", o.IDHieb, o.BaumartID, o.KollektivID, o.IDLosNr, o.IDGuete, o.HKSKlID, o.Preis)
        Next
    End Sub

    Private Sub InsertM5ZuAbschlag(ByVal alListe As ArrayList)
        For Each o As clsHieb.M5ZuAbschlag In alListe
            InsertZeile("M5ZuAbschlag", "IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, IDZuAb, Abschlag", o.IDHieb, o.BaumartID, o.KollektivID, o.IDLosNr, o.IDGuete, o.IDZuAb, o.Abschlag)
        Next
    End Sub

    ''' <summary>Lot values; like the lots they belong to collective 0.</summary>
    Private Sub InsertM5LosWert(ByVal alListe As ArrayList)
        For Each o As clsHieb.M5LosWert In alListe
            ' The literal 0 replaces any collective held by the object, so every lot value is
            ' stored under collective 0 whatever the source row held.
            InsertZeile("M5LosWert", "IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Dmin_mm, Dmax_mm, WertOptimierung, Laenge_cm", o.IDHieb, o.BaumartID, 0, o.IDLosNr, o.IDGuete, o.Dmin_mm, o.Dmax_mm, o.WertOptimierung, o.Laenge_cm)
        Next
    End Sub

    Private Sub InsertM6Teilarbeit(ByVal alListe As ArrayList)
        For Each o As clsHieb.M6Teilarbeit In alListe
            ' The two harvest key columns come first, then the shared part-work columns. Concat
            ' keeps the two arrays in that order, matching the column string that is built the
            ' same way.
            InsertZeile("M6Teilarbeit", "IDHieb, IDTeilarbeit, " & SpaltenTeilarbeit, New Object() {o.IDHieb, o.IDTeilarbeit}.Concat(WerteTeilarbeit(o)).ToArray())
        Next
    End Sub

    Private Sub InsertM6StuecksatzEST(ByVal alListe As ArrayList)
        For Each o As clsHieb.M6ESTStuecksatz In alListe
            ' Column MwSt takes FlagMwSt, a flag, while the rate itself goes into MwSt_pz.
            InsertZeile("M6ESTStuecksaetze", "IDHieb, IDTeilarbeit, KostenartID, EinheitID, AnzahlEinheit, LohnKosten, Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz",
                        o.IDHieb, o.IDTeilarbeit, o.KostenartID, o.EinheitID, o.AnzahlEinheit, o.LohnKosten, o.Sachkosten, o.Zuschlag_pz, o.FlagMwSt, o.MwSt_pz, o.Dauer_h, o.Rotte, o.LNK_pz)
        Next
    End Sub

    ''' <summary>Lots of the part-works; like the lots they belong to collective 0.</summary>
    Private Sub InsertM6TALos(ByVal alListe As ArrayList)
        For Each o As clsHieb.M6TeilarbeitLos In alListe
            ' The collective is again the literal 0, matching the lot values written by
            ' InsertM5LosWert.
            InsertZeile("M6TeilarbeitLos", "IDHieb, IDTeilarbeit, IDBa, IDKollektiv, IDLosNr", o.IDHieb, o.IDTeilarbeit, o.BaumartID, 0, o.IDLosNr)
        Next
    End Sub

    Private Sub InsertM6ZuschlagWV(ByVal alListe As ArrayList)
        For Each o As clsHieb.M6ZuschlagBaumWV In alListe
            ' Columns Kurzholz and Vermessen take the Flag properties of the object.
            InsertZeile("M6ZuschlagBaumWV", "IDHieb, IDTeilarbeit, IDBa, Kurzholz, Vermessen", o.IDHieb, o.IDTeilarbeit, o.BaumartID, o.FlagKurzholz, o.FlagVermessen)
        Next
    End Sub

    Private Sub InsertM6ZuschlagESTuKSV(ByVal alListe As ArrayList)
        For Each o As clsHieb.M6ZuschlagBaumESTuKSV In alListe
            ' Entrindet takes FlagEntrindet; height class and the surcharge sum are written as
            ' given.
            InsertZeile("M6ZuschlagBaumESTuKSV", "IDHieb, IDTeilarbeit, IDBa, Entrindet, Hoehenstufe, SummeZuschlagB", o.IDHieb, o.IDTeilarbeit, o.BaumartID, o.FlagEntrindet, o.Hoehenstufe, o.SummeZuschlagB)
        Next
    End Sub

    Private Sub InsertVor4Sortimente(ByVal alListe As ArrayList)
        For Each o As clsHieb.VorgabeSortiment In alListe
            ' Default assortments are not tied to a harvest. They are keyed by IDSortiment, and
            ' INAKT takes the Inaktiv property.
            InsertZeile("Vor4Sortimente", "IDSortiment, BaID, Sortiment, Datum, HKSSorteID, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugabeWert, ZugabeEinheit, LaengeRund_m, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, DmDzmRind, Entrindet, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, EinheitMengeID, Bemerkung, HerkunftID, INAKT",
                        o.IDSortiment, o.BaumartID, o.SortimentName, o.Datum, o.HKSSorteID, o.GuetevonID, o.GueteBisID, o.NaechstAbschnittGute, o.Klammerstamm, o.Baumfallende, o.KranBaum, o.KranWipfel, o.LaengeMin_m, o.LaengeMax_m, o.ZugabeWert, o.ZugabeEinheit, o.LaengeRund_m, o.DmMin_cm, o.DmMax_cm, o.DzMin_cm, o.DzMax_cm, o.FlagDmDzmRind, o.Entrindet, o.Mittenring, o.Vermessen, o.Abgelaengt, o.Gesetzt, o.Abgelegt, o.EinheitMengeID, o.Bemerkung, o.IDHerkunft, o.Inaktiv)
        Next
    End Sub

    Private Sub InsertVor5HolzPreis(ByVal alListe As ArrayList)
        For Each o As clsHieb.VorgabeHolzpreise In alListe
            ' Default prices are keyed by IDPreis, which the class-price and surcharge rows
            ' written below carry as well.
            InsertZeile("Vor5Holzpreise", "IDPreis, HerkunftID, BaID, HKSSorteID, GueteID, Datum, Sortiment, Kaeufer, Bemerkung, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, INAKT",
                        o.IDPreis, o.IDHerkunft, o.BaumartID, o.IDHksSorte, o.IDGuete, o.Datum, o.Sortiment, o.Kaeufer, o.Bemerkung, o.EinheitMengeID, o.EinheitErloesID, o.FlagDPreis, o.Dpreis, o.Skonto_pz, o.Inaktiv)
        Next
    End Sub

    Private Sub InsertVor5KlPreis(ByVal alListe As ArrayList)
        For Each o As clsHieb.VorgabeKlassenPreise In alListe
            ' Class prices refer only to IDPreis, so they belong to whichever Vor5Holzpreise row
            ' has that ID.
            InsertZeile("Vor5KLPreise", "IDPreis, HKSKlID, Preis", o.IDPreis, o.HKSKlID, o.Preis)
        Next
    End Sub

    Private Sub InsertVor5ZuAbschlag(ByVal alListe As ArrayList)
        For Each o As clsHieb.VorgabeZuAbschlag In alListe
            ' As with the class prices, the only link to a price row is IDPreis.
            InsertZeile("Vor5ZuAbschlag", "IDPreis, IDZuAB, Abschlag", o.IDPreis, o.IDZuAb, o.Abschlag)
        Next
    End Sub

    Private Sub InsertVorgabeVerfahren(ByVal alListe As ArrayList)
        For Each o As clsHieb.VorgabeVerfahren In alListe
            ' Methods are keyed by origin and IDVerfahren. The Vor6Teilarbeit rows written by
            ' InsertVorgabeTeilarbeit carry the same pair.
            InsertZeile("Vor6Verfahren", "IDHerkunft, IDVerfahren, Verfahrensname, Datum, Bemerkung", o.IDHerkunft, o.IDVerfahren, o.VerfahrensName, o.Datum, o.Bemerkung)
        Next
    End Sub

    Private Sub InsertVorgabeTeilarbeit(ByVal alListe As ArrayList)
        For Each o As clsHieb.VorgabeTeilarbeit In alListe
            ' This uses the same shared column list as M6Teilarbeit, but here three key columns
            ' come first instead of two.
            InsertZeile("Vor6Teilarbeit", "IDHerkunft, IDVerfahren, IDTeilarbeit, " & SpaltenTeilarbeit, New Object() {o.IDHerkunft, o.IDVerfahren, o.IDTeilarbeit}.Concat(WerteTeilarbeit(o)).ToArray())
        Next
    End Sub

#End Region

End Class
