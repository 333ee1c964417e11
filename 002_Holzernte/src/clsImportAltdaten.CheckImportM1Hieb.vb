' Reads legacy V71 harvest records (Hieb) over OleDb and sorts each one into an importable or a
' non-importable list before any import happens. CheckImportM1Hieb turns the filter type into a
' WHERE clause and passes it to GetTableHieb71Daten, which joins the header table to four detail
' tables on the five-part key FWJ, FA, FB, Hnr, Var. Each row is then mapped into a
' clsHieb.M1Hieb. Its key is checked against earlier imports, and its origin ID and
' forest-operation number are checked against the netHieb tables, with origin falling back to the
' ForstamtID from the ini settings. Every row ends up as a clsKeyAltdaten with a remark in
' ListeImportable or ListeNotImportable, while messages collect in ErrorImport. The connection
' conn71Hieb, the year filter FilterFWJahr and the two lists are shared class state.
Imports System.Data.OleDb


Partial Public Class clsImportAltdaten

    ''' <summary>
    ''' Returns the joined V71 rows, or Nothing if anything in the query fails. strFilter is
    ''' inserted as text between the FROM clause and the ORDER BY, so it must be empty or a complete
    ''' clause that starts with WHERE.
    ''' </summary>
    Private Function GetTableHieb71Daten(ByVal strFilter As String) As DataTable
        'Tabelle mit Tabellendaten aus V71 holen
        GetTableHieb71Daten = Nothing
        Dim daten As DataTable = Nothing
        Try

            ' Every join is a LEFT JOIN on all five key columns, so a header row with no detail
            ' rows is still returned, with DBNull in the detail columns. The caller checks each of
            ' those columns with IsDBNull.
            Dim SQLString As String = "Select Hieb_Kenn.FWJ, Hieb_Kenn.FA, Hieb_Kenn.FB, Hieb_Kenn.Hnr, Hieb_Kenn.Var, Hieb_ID.Var_Info, " &
                                "Hieb_ID.Modell, Hieb_Kenn.FAName, Hieb_Kenn.FB_Name, Hieb_Kenn.FB_ID, Hieb_Kenn.Betriebsklasse, " &
                                "Hieb_Kenn.Distr, Hieb_Kenn.Abt, Hieb_Kenn.Be, Hieb_Kenn.Teilflaeche, Hieb_Kenn.Revier, " &
                                "Hieb_Kenn.Dring_Nr, Hieb_Kenn.Nutzart_Nr, Hieb_Kenn.Hiebsflaeche, Hieb_Kenn.Selbstwerber, " &
                                "Hieb_Kenn.Dateiname, Hieb_Kenn.Tabellename, Hieb_Kenn.ExternAufnahme, Hieb_Kenn.ExternAufnahmeName, Hieb_Kenn.ModellNr, " &
                                "Probeflaeche.Anz_Probe, Probeflaeche.Radius, Probeflaeche.Flaeche, " &
                                "Verteilung.Verteilart, Verteilung.Verteilart_Name, Sortierung.Sortierung, Sortierung.Optimierung, Sortierung.EnergieHolz, Verfahren.Herkunft_Nr, Verfahren.Verfahren " &
                                "FROM ((((Hieb_Kenn LEFT JOIN Hieb_ID ON (Hieb_Kenn.Var = Hieb_ID.Var) AND (Hieb_Kenn.Hnr = Hieb_ID.Hnr) AND (Hieb_Kenn.FB = Hieb_ID.FB) AND (Hieb_Kenn.FA = Hieb_ID.FA) AND (Hieb_Kenn.FWJ = Hieb_ID.FWJ)) LEFT JOIN Probeflaeche ON (Hieb_Kenn.Var = Probeflaeche.Var) AND (Hieb_Kenn.Hnr = Probeflaeche.Hnr) AND (Hieb_Kenn.FB = Probeflaeche.FB) AND (Hieb_Kenn.FA = Probeflaeche.FA) AND (Hieb_Kenn.FWJ = Probeflaeche.FWJ)) LEFT JOIN Verteilung ON (Hieb_Kenn.Var = Verteilung.Var) AND (Hieb_Kenn.Hnr = Verteilung.Hnr) AND (Hieb_Kenn.FB = Verteilung.FB) AND (Hieb_Kenn.FA = Verteilung.FA) AND (Hieb_Kenn.FWJ = Verteilung.FWJ)) LEFT JOIN Verfahren ON (Hieb_Kenn.Var = Verfahren.Var) AND (Hieb_Kenn.Hnr = Verfahren.Hnr) AND (Hieb_Kenn.FB = Verfahren.FB) AND (Hieb_Kenn.FA = Verfahren.FA) AND (Hieb_Kenn.FWJ = Verfahren.FWJ)) LEFT JOIN Sortierung ON (Hieb_Kenn.Var = Sortierung.Var) AND (Hieb_Kenn.Hnr = Sortierung.Hnr) AND (Hieb_Kenn.FB = Sortierung.FB) AND (Hieb_Kenn.FA = Sortierung.FA) AND (Hieb_Kenn.FWJ = Sortierung.FWJ) " &
                                strFilter &
                                " ORDER BY Hieb_Kenn.FWJ, Hieb_Kenn.FA, Hieb_Kenn.FB, Hieb_Kenn.Hnr, Hieb_Kenn.Var;"

            ' The connection is opened only when it is closed, and the Finally block always closes
            ' it again, so it never stays open between calls.
            If conn71Hieb.State = ConnectionState.Closed Then
                conn71Hieb.Open()
            End If
            Dim CommandTable As New OleDbCommand(SQLString, conn71Hieb)
            Dim adapterTable As New OleDbDataAdapter(CommandTable)
            ' With AddWithKey the adapter also loads the primary-key information into the
            ' DataTable schema.
            adapterTable.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                daten = New DataTable()
                adapterTable.Fill(daten)
            End If

        Catch ex1 As Exception
            ' The message records the time, the exception text, its source and the failing method.
            ' It is passed to ErrorImport instead of being thrown, so the caller only sees
            ' Nothing.
            Dim strFehler As String = "Meldung !"
            strFehler = Date.Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableHieb71Daten !" &
                    vbCrLf & " Meldung: " & ex1.Message &
                    vbCrLf & " Quelle:" & vbTab & ex1.Source &
                    vbCrLf & " Methode:" & vbTab & ex1.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strFehler)
            daten = Nothing
        Finally
            ' This runs on success and on failure alike, so the return value is set here: the
            ' filled table, or Nothing after a caught exception.
            conn71Hieb.Close()
            GetTableHieb71Daten = daten
        End Try
    End Function

    ''' <summary>
    ''' Builds the import lists for the chosen filter: 0 or any unknown value reads all rows, 1
    ''' reads only modelled cuts, and 2 reads only the year in FilterFWJahr. The result is True only
    ''' when the table read yields Nothing. A failed ini read, an empty state string and a full pass
    ''' over the rows all return False.
    ''' </summary>
    Public Function CheckImportM1Hieb(ByVal FilterTyp As Short) As Boolean
        CheckImportM1Hieb = True

        Dim ForstamtID As Short
        Dim BundeslandID As Short
        Dim StaatID As Short
        Dim boolError As Boolean = False
        ' ReadForstamtIni receives the state, Bundesland and Forstamt IDs along with the error
        ' flag. These IDs are used later for the state lookup and for the fallback origin lookup.
        Call ReadForstamtIni(StaatID, BundeslandID, ForstamtID, boolError)
        If boolError Then
            'Kein Import möglich
            CheckImportM1Hieb = False
            Exit Function
        End If

        Dim strFilter As String = String.Empty

        Select Case FilterTyp
            Case 0 'alle
                strFilter = ""
            Case 1 'nur modellierte Hiebe
                strFilter = " WHERE Hieb_ID.Modell=True "
            Case 2 'Filter: Fallweiserjahr
                Dim FilterFWJ As Integer = FilterFWJahr
                ' If the year is 0 or negative, the error is only logged and strFilter stays
                ' empty, so all rows are read, as for type 0.
                If FilterFWJahr > 0 Then
                    strFilter = " WHERE Hieb_ID.FWJ= " & FilterFWJ & " "
                Else
                    Dim Fehler As String = "Als Filter ist das FWJ gewählt, es ist aber kein korrektes Jahr (hier: " & FilterFWJ & ") angegeben. "
                    ErrorImport.FehlerHinzufügen(Fehler)

                End If
            Case Else 'alle
                strFilter = ""
        End Select

        ' Both lists are replaced before the table is read, so a failed read leaves them empty
        ' rather than holding results from an earlier call.
        ListeImportable = New ArrayList
        ListeNotImportable = New ArrayList
        Dim TabelleInput As DataTable = GetTableHieb71Daten(strFilter)
        If TabelleInput Is Nothing Then
            Exit Function
        End If
        'Kontrolle ob Datensatz schon in M1Hieb vorhanden ist

        Dim M1Hieb As clsHieb.M1Hieb
        ' The string form of the state ID is required by both origin lookups further down. If it
        ' is empty, the check stops before any row is processed.
        Dim StaatID99Def1Forst As String = GetStaatID(StaatID)
        If StaatID99Def1Forst = String.Empty Then
            CheckImportM1Hieb = False
            Exit Function
        End If

        Dim strVariante As String
        For Each datarow As DataRow In TabelleInput.Rows
            ' A fresh M1Hieb for each row keeps values from the previous row out of columns that
            ' are DBNull here. Such fields simply keep the object's initial values.
            M1Hieb = New clsHieb.M1Hieb()

            'V71-Spalte    netHieb-Spalte   Tabelle
            'FWJ            FWJ             M1HiebID
            'Fa             FA              M1HiebID
            'Fb             FBernte71       M1HiebID
            'Hnr            HiebNr          M1HiebID
            'Var            Variante        M1HiebID

            'Modell      FlagModell      M1HiebID
            'FAName      FaName          M1HiebID
            'FB_Name     FbName          M1HiebID
            'Betriebsklasse Betriebsklasse (M1HiebID)
            'Distr       Distrikt        M1HiebID
            'Abt         Abteilung       M1HiebID
            'Be           BehandlungsEinheit M1HiebID
            'Teilflaeche Teilflaeche     M1HiebID
            'Revier      Revier              M1HiebID
            'Dring_Nr   DringlichkeitID Def1Dringlichkeit
            'Nutzart_Nr  NutzartID         Def1Nutzart
            'Hiebsflaeche Hiebsflaeche_ha   M1HiebID
            'Selbstwerber FlagSelbstwerber    M1HiebID

            'Anz_Probe        M2AnzProbe          Def8ErhebungsArt, M2ErhebungsArtID,M2HiebID
            'VerteilArt   M2ErhebungsArtID
            'Radius        M2StichprobeFormID  Def8Stichprobeform, M2HiebID
            'Radius        M2Groesse  als Radius in m
            'Flaeche       M2StichprobeFormID  Def8Stichprobeform, M2HiebID
            'Flaeche       M2Groesse          als Fläche in m2
            'Sortierung    M4SortierungsartID Def1Sortierungsart M2HvFestmeter, M4HolzausbeuteNetto, M1HiebID
            'EnergieHolz   M4EnergieHolzFlag    M1HiebID
            'Optimierung   M4OptimierungsartID Def1Optimierungsart, M1HiebID

            If Not IsDBNull(datarow("FWJ")) Then
                M1Hieb.Jahr = CShort(datarow("FWJ"))
            End If
            If Not IsDBNull(datarow("FA")) Then
                M1Hieb.FAernte71 = CShort(datarow("FA"))
            End If
            If Not IsDBNull(datarow("FB")) Then
                ' The legacy FB number is kept twice. FBernte71 stays unchanged for the key, while
                ' IDFBNummer is checked against the netHieb tables below and may be set to 0.
                M1Hieb.FBernte71 = CInt(datarow("FB"))
                M1Hieb.IDFBNummer = CInt(datarow("FB"))
            End If
            If Not IsDBNull(datarow("Hnr")) Then
                M1Hieb.Hieb = CInt(datarow("Hnr"))
            End If
            If Not IsDBNull(datarow("Var")) Then
                M1Hieb.Variante = CInt(datarow("Var"))
            End If
            If Not IsDBNull(datarow("Var_Info")) Then
                M1Hieb.VarInfo = CStr(datarow("Var_Info"))
            End If
            ' Every record gets the time of this check run as its data date, not a date from the
            ' legacy data.
            M1Hieb.Datenstand = Date.Now

            If Not IsDBNull(datarow("FAName")) Then
                M1Hieb.FaName = CStr(datarow("FAName"))
            End If
            If Not IsDBNull(datarow("FB_Name")) Then
                M1Hieb.FbName = CStr(datarow("FB_Name"))
            End If
            If Not IsDBNull(datarow("Betriebsklasse")) Then
                M1Hieb.Betriebsklasse = CStr(datarow("Betriebsklasse"))
            End If
            If Not IsDBNull(datarow("Distr")) Then
                M1Hieb.Distrikt = CStr(datarow("Distr"))
            End If
            If Not IsDBNull(datarow("Abt")) Then
                M1Hieb.Abteilung = CStr(datarow("Abt"))
            End If
            If Not IsDBNull(datarow("Be")) Then
                M1Hieb.BehandlungsEinheit = CStr(datarow("Be"))
            End If
            If Not IsDBNull(datarow("Teilflaeche")) Then
                M1Hieb.Teilflaeche = CStr(datarow("Teilflaeche"))
            End If
            If Not IsDBNull(datarow("Revier")) Then
                M1Hieb.Revier = CStr(datarow("Revier"))
            End If
            If Not IsDBNull(datarow("Dring_Nr")) Then
                M1Hieb.DringlichkeitID = CShort(datarow("Dring_Nr"))
            End If
            If Not IsDBNull(datarow("Nutzart_Nr")) Then
                M1Hieb.NutzartID = CShort(datarow("Nutzart_Nr"))
            End If
            If Not IsDBNull(datarow("Hiebsflaeche")) Then
                M1Hieb.Hiebsflaeche_ha = CType(datarow("Hiebsflaeche"), Single)
            End If
            If Not IsDBNull(datarow("Selbstwerber")) Then
                M1Hieb.FlagSelbstwerber = CType(datarow("Selbstwerber"), Boolean)
            End If

            If Not IsDBNull(datarow("Verteilart")) Then
                M1Hieb.M2ErhebungsArtID = CShort(datarow("Verteilart"))
            End If
            If Not IsDBNull(datarow("Anz_Probe")) Then
                M1Hieb.M2AnzProbe = CShort(datarow("Anz_Probe"))
            End If

            If Not IsDBNull(datarow("Verfahren")) Then
                M1Hieb.VerfahrensName = CStr(datarow("Verfahren"))
            End If
            ' Assigning Nothing to a Single gives 0, so a DBNull radius or area stays at 0 and
            ' fails the tests that follow.
            Dim Radius As Single = Nothing 'in m
            If Not IsDBNull(datarow("Radius")) Then
                Radius = CType(datarow("Radius"), Single)
            End If
            Dim Flaeche As Single = Nothing '  in m2
            If Not IsDBNull(datarow("Flaeche")) Then
                Flaeche = CType(datarow("Flaeche"), Single)
            End If

            ' The calculation type is fixed at 1 for every imported row.
            M1Hieb.IDKalkulationsart = 1
            If Radius > 0 Then
                M1Hieb.M2StichprobeFormID = 1
                M1Hieb.M2Groesse = Radius
            End If
            ' This test runs after the radius test, so the area wins when both are set. For
            ' example, radius 12 with area 0 gives form 1 and size 12, while radius 12 with area
            ' 500 gives form 2 and size 500.
            If Flaeche > 0 Then
                M1Hieb.M2StichprobeFormID = 2
                M1Hieb.M2Groesse = Flaeche
            End If


            Dim M4OptimierungsartID As Short
            Dim strOptimierung As String = String.Empty
            If Not IsDBNull(datarow("Optimierung")) Then
                strOptimierung = CStr(datarow("Optimierung"))
            End If
            Dim M4SortierungsartID As Short
            ' Trimmed text is mapped to an ID: HKS-Preis gives 1, Zopf-Preis gives 2 and
            ' Steuerwert gives 3. Anything else, including DBNull (read as an empty string), gives
            ' 0.
            Select Case strOptimierung.Trim
                Case "HKS-Preis"
                    M4OptimierungsartID = 1
                Case "Zopf-Preis"
                    M4OptimierungsartID = 2
                Case "Steuerwert"
                    M4OptimierungsartID = 3
                Case Else
                    M4OptimierungsartID = 0
            End Select
            M1Hieb.M4OptimierungsartID = M4OptimierungsartID

            Dim strSortierung As String = String.Empty
            If Not IsDBNull(datarow("Sortierung")) Then
                strSortierung = CStr(datarow("Sortierung"))
            End If
            ' Unlike the optimisation mapping, unknown or missing sorting text falls back to 1,
            ' the same as Standard, so the sorting ID is never 0.
            Select Case strSortierung.Trim
                Case "Standard"
                    M4SortierungsartID = 1
                Case "optimiert"
                    M4SortierungsartID = 2
                Case Else
                    M4SortierungsartID = 1
            End Select
            M1Hieb.M4SortierungsartID = M4SortierungsartID

            If Not IsDBNull(datarow("EnergieHolz")) Then
                M1Hieb.M4EnergieHolzFlag = CType(datarow("EnergieHolz"), Boolean)
            End If

            If Not IsDBNull(datarow("Modell")) Then
                M1Hieb.FlagModell = CType(datarow("Modell"), Boolean)
            End If

            ' Every checked record starts as changeable and not locked.
            M1Hieb.Changeable = True
            M1Hieb.GesperrtU = False

            If Not IsDBNull(datarow("Dateiname")) Then
                M1Hieb.ExterneDatei = CStr(datarow("Dateiname"))
            End If
            If Not IsDBNull(datarow("Tabellename")) Then
                M1Hieb.ExterneTabelle = CStr(datarow("Tabellename"))
            End If


            'Existiert Hieb schon?  
            Dim boolDatensatz As Boolean = True
            Dim strFehleraltdaten As String = String.Empty

            ' The key joins FWJ, FA, FB, Hnr and Var with commas, for example 2005,3,12,7,1. It is
            ' stored as ImportAltdatenKey for the duplicate check, and the prefixed form is used
            ' only in messages.
            strVariante = M1Hieb.Jahr.ToString & "," & M1Hieb.FAernte71 & "," & M1Hieb.FBernte71.ToString & "," & M1Hieb.Hieb.ToString & "," & M1Hieb.Variante.ToString
            M1Hieb.ImportAltdatenKey = strVariante
            strVariante = "Altdaten-HiebID (FWJ,FA,FB,Hnr,Var)= " & strVariante

            ' An earlier import only sets the remark and does not clear boolDatensatz. Such a row
            ' therefore still goes to ListeImportable, with this remark instead of ok, unless a
            ' later check rejects it.
            If CheckHiebschonImportiert(M1Hieb.ImportAltdatenKey) Then
                Dim Fehler As String = "Dieser Hieb wurde schon importiert: " & strVariante
                ErrorImport.FehlerHinzufügen(Fehler)
                strFehleraltdaten = "Hieb wurde schon importiert"
            End If

            'Existiert HerkunftID in den netHieb-Tabellen? 
            Dim boolHerkunftIDok As Boolean = False
            ' The first attempt derives the origin from the row's own FA number, and only a
            ' positive result is checked against the netHieb tables.
            Dim HerkunftID As Integer = GetHerkunftID(StaatID99Def1Forst, BundeslandID, M1Hieb.FAernte71)
            If HerkunftID > 0 Then
                boolHerkunftIDok = CheckHerkunftID(HerkunftID)
                If boolHerkunftIDok Then
                    M1Hieb.IDHerkunft = HerkunftID
                End If
            End If
            If Not boolHerkunftIDok Then
                'Falls nicht OK:
                'Test hier noch aus der Initialiesierungsdatei von Altdaten: lesen
                Dim HerkunftIDFromInit As Integer = GetHerkunftID(StaatID99Def1Forst, BundeslandID, ForstamtID)
                ' The fallback uses the ForstamtID from the ini settings. Only a negative result
                ' is reported as not found here; 0 is still passed to CheckHerkunftID.
                If HerkunftIDFromInit < 0 Then
                    Dim Fehler As String = "HerkunftID aus Initialisierungsdatei der Altdaten kann nicht aus netHieb-Datenbank, Tabelle [Def1Forstamt] ermittelt werden. Parameter (StaatID,BundeslandID,ForstamtID)=" & StaatID99Def1Forst & "," & BundeslandID & "," & ForstamtID
                    ErrorImport.FehlerHinzufügen(Fehler)
                Else
                    boolHerkunftIDok = CheckHerkunftID(HerkunftIDFromInit)
                    If boolHerkunftIDok Then
                        M1Hieb.IDHerkunft = HerkunftIDFromInit
                    End If
                End If
            End If

            ' If neither lookup produced a valid origin, the row is not importable and its origin
            ' is stored as 0.
            If Not boolHerkunftIDok Then
                boolDatensatz = False
                ' An earlier remark, such as the already-imported one, is kept as the row's
                ' remark. In that case the log gets that remark plus the key instead of the origin
                ' message.
                If strFehleraltdaten = String.Empty Then
                    strFehleraltdaten = "erforderl. HerkunftID=" & HerkunftID & " nicht in Tabelle [Def1Forstamt]"
                    Dim Fehler As String = "Tabelle [M1HiebID], Spalte [HerkunftID]  wird mit Wert=0 eingetragen. HerkunftID=" & HerkunftID & " kann weder aus netHieb-Datenbank, Tabelle [Def1Forstamt] ermittelt werden noch aus den Parameter StaatID, BundeslandID " & StaatID99Def1Forst & "," & BundeslandID & " der FORSTAMT.mdb-Initialisierungsdatei INI und der angeg. ForstamtID=" & ForstamtID & " ermittelt werden. "
                    ErrorImport.FehlerHinzufügen(Fehler)
                Else
                    ErrorImport.FehlerHinzufügen(strFehleraltdaten & strVariante)
                End If
                M1Hieb.IDHerkunft = 0
            End If

            'Existiert FBID in den netHieb-Tabellen? 
            If boolHerkunftIDok AndAlso Not CheckBetriebID(M1Hieb.IDHerkunft, M1Hieb.IDFBNummer) Then
                'Kein Datensatz entfernt
                If strFehleraltdaten = String.Empty Then
                    If strFehleraltdaten.Length > 0 Then
                        strFehleraltdaten &= "; "
                    End If
                    strFehleraltdaten &= "Tabelle [M1HiebID] erforderliche IDFBNummer=" & M1Hieb.IDFBNummer & " für HerkunftID=" & M1Hieb.IDHerkunft.ToString & " nicht in Tabelle [Def1ForstBetrieb] zu finden."
                    Dim Fehler As String = "IDFBNummer und IDHerkunft werden mit Wert=0 eingetragen. IDFBNummer=" & M1Hieb.IDFBNummer & " kann nicht aus netHieb-Datenbank, Tabelle [Def1ForstBetrieb] ermittelt werden für "
                    ErrorImport.FehlerHinzufügen(Fehler & strVariante)
                Else
                    ErrorImport.FehlerHinzufügen(strFehleraltdaten & strVariante)
                End If
                ' This is reached only when the origin was valid but CheckBetriebID rejects the FB
                ' number for it. Both IDs are then zeroed and the row is marked not importable.
                boolDatensatz = False
                M1Hieb.IDFBNummer = 0 'wird als angezeigt und nicht gelöscht
                M1Hieb.IDHerkunft = 0
            End If

            ' The list entry carries only the five legacy key parts and the remark. CShort throws
            ' for Hnr or Var values outside the Short range, and nothing in this method catches
            ' that.
            Dim KeyAltdaten As New clsImportAltdaten.clsKeyAltdaten
            KeyAltdaten.FWJ = M1Hieb.Jahr
            KeyAltdaten.FA = M1Hieb.FAernte71
            KeyAltdaten.FB = M1Hieb.FBernte71
            KeyAltdaten.Hnr = CShort(M1Hieb.Hieb)
            KeyAltdaten.Var = CShort(M1Hieb.Variante)
            KeyAltdaten.Bemerkung = strFehleraltdaten
            ' A row goes into exactly one of the two lists. Importable rows without any remark get
            ' ok, so an empty remark only appears on rows that are not importable.
            If Not boolDatensatz Then
                ListeNotImportable.Add(KeyAltdaten)
            Else
                If strFehleraltdaten = String.Empty Then
                    KeyAltdaten.Bemerkung = "ok"
                End If
                ListeImportable.Add(KeyAltdaten)
            End If

            strFehleraltdaten = ""
        Next
        ' After the loop the function always returns False, even when every row was importable.
        ' The caller reads the outcome from the two lists and from ErrorImport.
        CheckImportM1Hieb = False
    End Function

End Class
