' Reads rows from three OleDb databases held in conn71Hieb, conn71Land and conn71Forstamt and
' passes each resulting DataTable to a matching SetTabelle or SetTable method. ImportAltdatenHieb
' reads shtLand, shtForstamt and shtRevier, builds one WHERE clause and then runs a fixed chain of
' reads and stores, where some stages run only after earlier ones report success.
' ImportAltdatenVorgabe does the same for unfiltered tables from conn71Forstamt, selected by three
' flags. Every GetTable reader opens its connection when closed, fills a new DataTable, records
' any exception in ErrorImport and closes the connection in Finally. The three connections must be
' assigned, by the second constructor, SetHE71DatabaseConnection or the properties, before either
' import runs.
Imports System.Data.OleDb

Partial Public Class clsImportAltdaten

#Region "Deklaration Variablen"

    Private dsImport As New DataSet
    ''' <summary>
    ''' Collects the error texts written by the readers and by ImportAltdatenHieb; callers get the
    ''' same instance back through GetHEErrorListen, so messages from every run in one object's
    ''' lifetime pile up here.
    ''' </summary>
    Private ErrorImport As New clsHEError
    ''' <summary>
    ''' Connection handed in by both constructors; no shown code reads from it.
    ''' </summary>
    Private connDbHieb As OleDbConnection
    Private alNotImportable As ArrayList
    Private alImportable As ArrayList
    Private dtblZuordnungHiebID As DataTable
    ''' <summary>
    ''' The three connections below are read only through the conn71 properties, which every
    ''' GetTable method uses. Each reader opens and closes its connection itself.
    ''' </summary>
    Private connstr71Hieb As OleDbConnection
    Private connstr71Land As OleDbConnection
    Private connstr71Forstamt As OleDbConnection
    ''' <summary>
    ''' Only used when ImportAltdatenHieb is called with FilterTyp 2. It must be set above zero
    ''' beforehand to restrict the import to one FWJ value.
    ''' </summary>
    Private intFilterFWJahr As Integer
    Private blnEinlesenErzwingen As Boolean

#End Region 'Deklaration Variablen

    ''' <summary>
    ''' ImportAltdatenHieb replaces this list with a new, empty ArrayList at the start of each run,
    ''' so an earlier run's contents are lost and a reference kept by a caller goes stale.
    ''' </summary>
    Public Property ListeNotImportable() As ArrayList
        Get
            Return alNotImportable
        End Get
        Set(ByVal value As ArrayList)
            alNotImportable = value
        End Set
    End Property

    Public Property ListeImportable() As ArrayList
        Get
            Return alImportable
        End Get
        Set(ByVal value As ArrayList)
            alImportable = value
        End Set
    End Property

#Region "Konstruktoren"

    ''' <summary>
    ''' Sets only the target connection and the empty mapping table. conn71Hieb, conn71Land and
    ''' conn71Forstamt stay Nothing until SetHE71DatabaseConnection or the properties assign them.
    ''' </summary>
    Public Sub New(ByVal connHolzernteDatenbankHieb As OleDbConnection)

        connDbHieb = connHolzernteDatenbankHieb

        tblZuordnungHiebID = ErzeugeTabelleZuordnungHiebID()

    End Sub

    ''' <summary>
    ''' Also opens the way to the 71 databases under strPfadHolzernte71. The Boolean from
    ''' SetHE71DatabaseConnection is dropped here, so a caller has to check the three conn71
    ''' properties itself to know whether the paths worked.
    ''' </summary>
    Public Sub New(ByVal connHolzernteDatenbankHieb As OleDbConnection,
                   ByVal strPfadHolzernte71 As String)

        connDbHieb = connHolzernteDatenbankHieb

        Call SetHE71DatabaseConnection(strPfadHolzernte71)

        tblZuordnungHiebID = ErzeugeTabelleZuordnungHiebID()


    End Sub

#End Region 'Konstruktoren

#Region "subs und funktionen"

    ''' <summary>
    ''' Starts as the empty table from ErzeugeTabelleZuordnungHiebID. Replacing it from outside also
    ''' replaces the key layout that the constructors set up.
    ''' </summary>
    Public Property tblZuordnungHiebID() As DataTable
        Get
            Return dtblZuordnungHiebID
        End Get
        Set(ByVal value As DataTable)
            dtblZuordnungHiebID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live error collector, not a copy, so messages added later are seen by whoever
    ''' holds it.
    ''' </summary>
    Public Function GetHEErrorListen() As clsHEError
        Return ErrorImport
    End Function

    Public Property conn71Hieb() As OleDbConnection
        Get
            Return connstr71Hieb
        End Get
        Set(ByVal Conn As OleDbConnection)
            connstr71Hieb = Conn
        End Set
    End Property


    Public Property conn71Land() As OleDbConnection
        Get
            Return connstr71Land
        End Get
        Set(ByVal Conn As OleDbConnection)
            connstr71Land = Conn
        End Set
    End Property

    Public Property conn71Forstamt() As OleDbConnection
        Get
            Return connstr71Forstamt
        End Get
        Set(ByVal Conn As OleDbConnection)
            connstr71Forstamt = Conn
        End Set
    End Property

    ''' <summary>
    ''' Values of zero or below are rejected by filter type 2 in ImportAltdatenHieb, which logs an
    ''' error instead of filtering.
    ''' </summary>
    Public Property FilterFWJahr() As Integer
        Get
            Return intFilterFWJahr
        End Get
        Set(ByVal value As Integer)
            intFilterFWJahr = value
        End Set
    End Property

    ''' <summary>
    ''' Stored here only; none of the shown import steps read it.
    ''' </summary>
    Public Property EinlesenErzwingen() As Boolean
        Get
            Return blnEinlesenErzwingen
        End Get
        Set(ByVal value As Boolean)
            blnEinlesenErzwingen = value
        End Set
    End Property

    ''' <summary>
    ''' Asks GetConnectionHiebHE71 for one connection per source, named HIEB, Land and FORSTAMT, all
    ''' under the same path, and stores them through the properties so earlier connections are
    ''' overwritten even when the new ones are Nothing.
    ''' </summary>
    Public Function SetHE71DatabaseConnection(ByVal strPfad As String) As Boolean
        Dim strMessage As String = String.Empty
        Dim blnError As Boolean
        '
        conn71Hieb = GetConnectionHiebHE71(strPfad, "HIEB")
        conn71Land = GetConnectionHiebHE71(strPfad, "Land")
        conn71Forstamt = GetConnectionHiebHE71(strPfad, "FORSTAMT")
        'prüfen ob direkter zugriff auf die Tabellen klappt
        '
        blnError = False
        ' True as soon as any one of the three is Nothing. The function therefore reports success
        ' only when all three connections were obtained, but it does not open or test them.
        blnError = (conn71Hieb Is Nothing) Or
                    (conn71Forstamt Is Nothing) Or
                    (conn71Land Is Nothing)
        Return Not blnError

    End Function

    ''' <summary>
    ''' Builds the empty lookup table with five key columns, FWJ, FA, FB, Hnr and Var, and one value
    ''' column HiebIDneu. One row therefore holds one HiebIDneu for each distinct combination of the
    ''' five key values.
    ''' </summary>
    Private Function ErzeugeTabelleZuordnungHiebID() As DataTable
        Dim dtblZuordHiebID As New DataTable("ZuordnungHiebID")

        'DataColumn settings for tblZuordnungHiebID
        dtblZuordHiebID.Columns.Add("FWJ", GetType(Short))
        dtblZuordHiebID.Columns.Add("FA", GetType(Short))
        dtblZuordHiebID.Columns.Add("FB", GetType(Integer))
        dtblZuordHiebID.Columns.Add("Hnr", GetType(Short))
        dtblZuordHiebID.Columns.Add("Var", GetType(Short))
        dtblZuordHiebID.Columns.Add("HiebIDneu", GetType(Integer))

        'DataTable PrimaryKey settings for tblZuordnungHiebID
        Dim pk_tblZuordnungHiebID(5) As DataColumn
        ' The key column order here follows the column order above; a lookup by this key has to
        ' pass the values in the same order, FWJ first and Var last.
        pk_tblZuordnungHiebID(0) = dtblZuordHiebID.Columns("FWJ")
        pk_tblZuordnungHiebID(1) = dtblZuordHiebID.Columns("FA")
        pk_tblZuordnungHiebID(2) = dtblZuordHiebID.Columns("FB")
        pk_tblZuordnungHiebID(3) = dtblZuordHiebID.Columns("Hnr")
        pk_tblZuordnungHiebID(4) = dtblZuordHiebID.Columns("Var")

        ' With the key set, adding a second row with the same five values raises a constraint
        ' error instead of creating a duplicate.
        dtblZuordHiebID.PrimaryKey = pk_tblZuordnungHiebID
        Return dtblZuordHiebID
    End Function

    ''' <summary>
    ''' Returns True once the Hieb table has been read and SetTabelleM1Hieb succeeded. The result
    ''' stays False when ReadForstamtIni reports an error or the Hieb step fails. Failures in any
    ''' later step are only logged and do not change the result.
    ''' </summary>
    Public Function ImportAltdatenHieb(ByVal FilterTyp As Short) As Boolean
        Dim shtLand As Short
        Dim shtForstamt As Short
        Dim shtRevier As Short
        Dim blnFehler As Boolean = False

        ' blnFehler after this call decides whether anything is imported at all. The three
        ' location values are handed unchanged to SetTabelleM1Hieb.
        Call ReadForstamtIni(shtLand, shtForstamt, shtRevier, blnFehler)

        If blnFehler Then
            ImportAltdatenHieb = False
        Else
            Dim strFilter As String = String.Empty
            Dim dtblHieb As DataTable

            ' The clause refers to Hieb_ID, so every reader that appends it must have Hieb_ID in
            ' its FROM part. Types 0 and any unknown value both leave it empty and read every row.
            Select Case FilterTyp
                Case 0
                    strFilter = ""
                Case 1
                    strFilter = " WHERE Hieb_ID.Modell=True "
                ' Example: FilterFWJahr = 12 gives " WHERE Hieb_ID.FWJ= 12 ", which is appended
                ' after the join of each reader's query.
                Case 2
                    Dim intFWJ As Integer = FilterFWJahr
                    If FilterFWJahr > 0 Then
                        strFilter = " WHERE Hieb_ID.FWJ= " & CStr(intFWJ) & " "
                    Else
                        ' Only logs. strFilter keeps its empty start value, so the run continues
                        ' and the readers below fetch all rows without a year restriction.
                        Dim strMeldung As String = "Als Filter ist das FWJ gewählt, es ist aber kein korrektes Jahr (hier: " & CStr(intFWJ) & ") angegeben. "
                        ErrorImport.FehlerHinzufügen(strMeldung)
                    End If
                Case Else
                    strFilter = ""
            End Select

            ' Fresh lists for each run. They are created before any read, so they exist, empty,
            ' even when the Hieb step fails.
            ListeImportable = New ArrayList
            ListeNotImportable = New ArrayList

            ' The Hieb rows come first. Every later table is read only if this read and
            ' SetTabelleM1Hieb both succeed, so the Hieb rows are stored before anything that
            ' belongs to them.
            dtblHieb = GetTableHieb71Daten(strFilter)
            If dtblHieb IsNot Nothing AndAlso SetTabelleM1Hieb(shtLand, shtForstamt, shtRevier, dtblHieb) Then
                ImportAltdatenHieb = True

                ' BaInfo is the second gate. Bhd, Hoehe, Guete, Los, Energieholz, Preis and
                ' Teilarbeit are all skipped when it cannot be read or stored.
                Dim dtblBaInfo As DataTable = GetTableBaInfo71Daten(strFilter)
                If dtblBaInfo IsNot Nothing AndAlso SetTabelleM2BaKoll(dtblBaInfo) Then

                    ' Bhd and Hoehe are independent of each other; a Nothing table from one reader
                    ' skips only its own store, and the results of the store calls are not
                    ' checked.
                    Dim dtblBhd As DataTable = GetTableM2Bhd71(strFilter)
                    Dim dtblHoehe As DataTable = GetTableM2Hoehe71(strFilter)
                    If dtblBhd IsNot Nothing Then
                        SetTabelleM2Bhd(dtblBhd)
                    End If
                    If dtblHoehe IsNot Nothing Then
                        SetTabelleM2Hoehe(dtblHoehe)
                    End If

                    Dim dtblGueteStamm As DataTable = GetTableM3GueteStamm(strFilter)
                    If dtblGueteStamm IsNot Nothing Then
                        SetTabelleM3GueteBHDuStamm(dtblGueteStamm)
                    End If

                    Dim dtblGueteIL As DataTable = GetTableM3GueteIL(strFilter)
                    If dtblGueteIL IsNot Nothing Then
                        SetTabelleM3GueteIL(dtblGueteIL)
                    End If

                    ' The Los result gates the Preis and LosWert stage below, while the
                    ' Energieholz step between them runs regardless of it.
                    Dim blnLosOK As Boolean = False
                    Dim dtblLos As DataTable = GetTableM4Los(strFilter)
                    If dtblLos IsNot Nothing Then
                        blnLosOK = SetTabelleM4Los(dtblLos)
                    End If

                    Dim dtblEnergieholz As DataTable = GetTableM4EnergieholzNutzung(strFilter)
                    If dtblEnergieholz IsNot Nothing Then
                        SetTabelleM4EnergieholzNutzung(dtblEnergieholz)
                    End If

                    ' Stays False unless Los succeeded and SetTabelleM5HolzPreis then reported
                    ' success. LosWert does not influence it.
                    Dim blnPreisOK As Boolean = False
                    If blnLosOK Then
                        Dim dtblPreis As DataTable = GetTableM5Preis(strFilter)
                        If dtblPreis IsNot Nothing Then
                            blnPreisOK = SetTabelleM5HolzPreis(dtblPreis)
                        End If
                        Dim dtblLosWert As DataTable = GetTableM5LosWert(strFilter)
                        If dtblLosWert IsNot Nothing Then
                            SetTabelleM5LosWert(dtblLosWert)
                        End If
                    End If

                    ' The last stage needs a stored price table. Inside it, Teilarbeit must be
                    ' read before TALos and the two Zuschlag tables are tried, and each of those
                    ' three is then stored independently.
                    If blnPreisOK Then
                        Dim dtblTeilarbeit As DataTable = GetTableTeilarbeit(strFilter)
                        If dtblTeilarbeit IsNot Nothing Then
                            SetTabelleM6Teilarbeit(dtblTeilarbeit)

                            Dim dtblTALos As DataTable = GetTableM6TALos(strFilter)
                            If dtblTALos IsNot Nothing Then
                                SetTabelleM6TALos(dtblTALos)
                            End If

                            Dim dtblZuschlagWV As DataTable = GetTableM6ZuschlagWV(strFilter)
                            If dtblZuschlagWV IsNot Nothing Then
                                SetTabelleM6ZuschlagWV(dtblZuschlagWV)
                            End If

                            Dim dtblZuschlagESTuKSV As DataTable = GetTableM6ZuschlagESTuKSV(strFilter)
                            If dtblZuschlagESTuKSV IsNot Nothing Then
                                SetTabelleM6ZuschlagESTuKSV(dtblZuschlagESTuKSV)
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Starts at True and each requested part that fails turns it False without stopping the
    ''' others. Example: FlagLos and FlagPreis True, and the Sortiment read returns Nothing:
    ''' Sortiment is skipped, the price table is still read and stored, and the result is False.
    ''' </summary>
    Public Function ImportAltdatenVorgabe(ByVal FlagLos As Boolean, ByVal FlagPreis As Boolean, ByVal FlagTeilarbeit As Boolean) As Boolean

        ImportAltdatenVorgabe = True

        If FlagLos Then
            Dim dtblSortiment As DataTable = GetTableVorgabeSortiment()
            If dtblSortiment IsNot Nothing Then
                SetTableVorSortiment(dtblSortiment)
            Else
                ImportAltdatenVorgabe = False
            End If
        End If

        If FlagPreis Then
            Dim dtblPreis As DataTable = GetTableVorgabePreis()
            If dtblPreis IsNot Nothing Then
                SetTableVorHolzpreis(dtblPreis)
            Else
                ImportAltdatenVorgabe = False
            End If
        End If

        If FlagTeilarbeit Then
            Dim dtblVerfahren As DataTable = GetTableVorgabeVerfahren()
            ' Teilarbeit is read only after the Verfahren rows were stored successfully. A failure
            ' in either step makes the whole call return False.
            If dtblVerfahren IsNot Nothing AndAlso SetTableVorgabeVerfahren(dtblVerfahren) Then
                Dim dtblTeilarbeit As DataTable = GetTableVorgabeTeilarbeit()
                If dtblTeilarbeit IsNot Nothing Then
                    SetTableVorTeilarbeit(dtblTeilarbeit)
                Else
                    ImportAltdatenVorgabe = False
                End If
            Else
                ImportAltdatenVorgabe = False
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads WV_ZuB directly, without the Hieb_ID join that the other Hieb readers use. Unlike
    ''' them, the catch does not reset dtblDaten, so a table created before the exception is still
    ''' returned.
    ''' </summary>
    Private Function GetTableM6NkLohn(ByVal strFilter As String) As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            Dim strSQL As String = "SELECT FWJ, FA, FB, Hnr, Var, Ab_Nr, Ba, Kurzholz, vermessen FROM WV_ZuB " & strFilter
            ' Opens only a closed connection. Whatever state it had before, Finally closes it, so
            ' a caller that opened it beforehand finds it closed afterwards.
            If conn71Hieb.State = ConnectionState.Closed Then
                conn71Hieb.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Hieb)
            Dim da As New OleDbDataAdapter(cmd)
            ' AddWithKey brings the source's primary key into the filled DataTable, so the Set
            ' methods receive a table with a key, if the source defines one.
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' Fill runs only when the open succeeded. Otherwise dtblDaten stays Nothing, and the
            ' caller treats that the same way as a failed read.
            If conn71Hieb.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            ' The message joins the time of day, the exception text, its source and the method
            ' that threw, separated by line breaks and tabs, and appends it to ErrorImport instead
            ' of passing the exception on.
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
        Finally
            ' The return value is assigned in Finally, so it is set on both the success path and
            ' the error path: a filled table, or Nothing.
            conn71Hieb.Close()
            GetTableM6NkLohn = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Reads one row per Abschnitt, joined with its EST, Seil, Stuecklohn and Zeitlohn cost rows on
    ''' Ab_Nr, VerfahrensNr and Herkunft_Nr. The LEFT JOINs keep an Abschnitt without cost rows,
    ''' with those columns left empty.
    ''' </summary>
    Private Function GetTableVorgabeTeilarbeit() As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            ' The aliases rename the cost columns with prefixes such as EST_, Seil_, Stck and
            ' Zeit, so same-named source columns like LNK, Rotte, Zeitgrad and MWSt stay apart in
            ' one result. The rows come out sorted by Ab_Nr.
            Dim strSQL As String = "SELECT Abschnitt.Herkunft_Nr, Abschnitt.VerfahrensNr, Abschnitt.Ab_Nr, Abschnitt.Ab_Art, Abschnitt.Einsatz_Nr, Abschnitt.Lohnform_Nr, Abschnitt.Flaechenanteil, Abschnitt.Begrenzungsart_Nr, Abschnitt.Begrenzung, Abschnitt.Ba, Kosten_EST.Stundenlohn AS EST_Sockellohn_EURh, Kosten_EST.MS AS EST_GfaktMS_CtMin, Kosten_EST.LNK AS EST_LNK_pz, Kosten_EST.Vorliefentf_IL AS ESTVorliefEntfIL_m, Kosten_EST.Vorliefentf_IS AS ESTVorliefEntfIS_m, Kosten_EST.Stosslaenge AS ESTStosslaengeIS_m, Kosten_EST.entrindet AS ESTEntrindetManuell, Kosten_EST.ab_Klasse AS ESTEntrindAbKlasseID, Kosten_EST.imSaft AS ESTEntrindimSaft_pz, Kosten_EST.ausserSaft AS ESTEntrindausserSaft_pz, Kosten_EST.nachtraeglich AS ESTEntrindnachtraeglich_pz, Kosten_EST.Zeitgrad AS EST_Zeitgrad_pz, Kosten_EST.Rotte AS EST_Rotte, Kosten_EST.Unternehmer_Zu AS EST_UnternehmerZu_pz, Kosten_EST.MWSt AS EST_MwSt_pz, Kosten_Seil.Tarif_Nr AS SeilTarifID, Kosten_Seil.RueckEntf AS SeilRueckEntf, Kosten_Seil.KorrFakt AS SeilKorrFakt, Kosten_Seil.LNK AS Seil_LNK_pz, Kosten_Seil.Mietsatz AS Seil_Mietsatz_EURMAS, Kosten_Seil.Zeitgrad AS Seil_Zeitgrad_pz, Kosten_Seil.Unternehmer_Zu AS Seil_UnternehmerZu_pz, Kosten_Seil.MWSt AS Seil_MwSt_pz, Kosten_Stuecklohn.Kostenart_Nr, Kosten_Stuecklohn.Kostenart, Kosten_Stuecklohn.Ma_Name, Kosten_Stuecklohn.TarifHerkunft_Nr, kosten_Stuecklohn.Ma_Nr AS Stck_MaschineID, kosten_Stuecklohn.Tarif_Nr AS StckTarifID, kosten_Stuecklohn.Bezug_Nr AS Stck_BezugID, kosten_Stuecklohn.Einheit_Nr AS StckEinheitID, kosten_Stuecklohn.LohnKosten AS StckLohnKosten, kosten_Stuecklohn.Sachkosten AS StckSachkosten, kosten_Stuecklohn.GeldEinheit_Nr AS Stck_FlagMwSt, kosten_Stuecklohn.MwSt AS Stck_MwSt_pz, kosten_Stuecklohn.Rotte AS Stck_Rotte, kosten_Stuecklohn.LNK AS Stck_LNK_pz, Kosten_Zeitlohn.Ma_Nr AS Zeit_MaschineID, Kosten_Zeitlohn.Tarif_Nr AS ZeitTarifID, Kosten_Zeitlohn.Bezug_Nr AS Zeit_BezugID, Kosten_Zeitlohn.FAS_MAS AS ZeitFASproMAS, Kosten_Zeitlohn.Leistung_Einheit_Nr AS ZeitEinheitID, Kosten_Zeitlohn.Leistung_Masch AS ZeitLeistungMaschine, Kosten_Zeitlohn.ArbZeit AS ZeitArbZeit, Kosten_Zeitlohn.MSZeit AS ZeitMSZeit, Kosten_Zeitlohn.Lohn AS ZeitLohn_EURh, Kosten_Zeitlohn.LNK AS Zeit_LNK_pz, Kosten_Zeitlohn.Mietsatz AS Zeit_Mietsatz_EURMAS, Kosten_Zeitlohn.Sonst_Kosten AS ZeitSonstKosten_EUR, Kosten_Zeitlohn.Rotte AS Zeit_Rotte, Kosten_Zeitlohn.Unternehmer_Zu AS Zeit_UnternehmerZu_pz, Kosten_Zeitlohn.MWSt AS Zeit_MwSt_pz FROM (((Abschnitt LEFT JOIN Kosten_EST ON (Abschnitt.Ab_Nr = Kosten_EST.Ab_Nr) AND (Abschnitt.VerfahrensNr = Kosten_EST.VerfahrensNr) AND (Abschnitt.Herkunft_Nr = Kosten_EST.Herkunft_Nr)) LEFT JOIN Kosten_Seil ON (Abschnitt.Ab_Nr = Kosten_Seil.Ab_Nr) AND (Abschnitt.VerfahrensNr = Kosten_Seil.Verfahrensnr) AND (Abschnitt.Herkunft_Nr = Kosten_Seil.Herkunft_nr)) LEFT JOIN Kosten_Stuecklohn ON (Abschnitt.Ab_Nr = Kosten_Stuecklohn.Ab_Nr) AND (Abschnitt.VerfahrensNr = Kosten_Stuecklohn.VerfahrensNr) AND (Abschnitt.Herkunft_Nr = Kosten_Stuecklohn.Herkunft_Nr)) LEFT JOIN Kosten_Zeitlohn ON (Abschnitt.Ab_Nr = Kosten_Zeitlohn.Ab_Nr) AND (Abschnitt.VerfahrensNr = Kosten_Zeitlohn.VerfahrensNr) AND (Abschnitt.Herkunft_Nr = Kosten_Zeitlohn.Herkunft_Nr)  ORDER BY Abschnitt.Ab_Nr;"
            If conn71Forstamt.State = ConnectionState.Closed Then
                conn71Forstamt.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Forstamt)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Forstamt.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableVorgabeTeilarbeit !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Forstamt.Close()
            GetTableVorgabeTeilarbeit = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole Verfahren table from conn71Forstamt. ImportAltdatenVorgabe reads Teilarbeit
    ''' only after these rows were stored.
    ''' </summary>
    Private Function GetTableVorgabeVerfahren() As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            Dim strSQL As String = "SELECT Herkunft_Nr, Verfahrens_Nr, Verfahrens_Name, Bemerkung, Herkunft, Datum FROM Verfahren;"
            If conn71Forstamt.State = ConnectionState.Closed Then
                conn71Forstamt.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Forstamt)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Forstamt.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableVorgabeVerfahren !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Forstamt.Close()
            GetTableVorgabeVerfahren = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Reads every Holzpreise row, with no filter, and hands the table as it is to
    ''' SetTableVorHolzpreis through ImportAltdatenVorgabe.
    ''' </summary>
    Private Function GetTableVorgabePreis() As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            Dim strSQL As String = "SELECT Herkunft_Nr, Herkunft, Datum, Ba, Sortiment, HKS_Sorte_Nr, HKS_Guete_Nr, Kaeufer, Masse_Einheit_Nr, Erloes_Einheit_Nr, DPreis, L1a, L1b1, L1b2, L2a, L2b, L3a, L3b, L4, L5, L6, C_HolzAbschlag, CGW_HolzAbschlag, D_Holzpreis, ZuAbschlag, AbzugfHiR, Skonto, Bemerkung FROM Holzpreise "
            If conn71Forstamt.State = ConnectionState.Closed Then
                conn71Forstamt.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Forstamt)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Forstamt.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableVorgabePreis!" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Forstamt.Close()
            GetTableVorgabePreis = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Reads every Sortimente row from conn71Forstamt. This is the source for the FlagLos part of
    ''' ImportAltdatenVorgabe.
    ''' </summary>
    Private Function GetTableVorgabeSortiment() As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            Dim strSQL As String = "SELECT Herkunft_Nr, Datum, Ba_Nr, Sortiment, HKS_Sorte_Nr, Masse_Einheit_Nr, HKSGut_von_Nr, HKSGut_bis_Nr, NaechstAbschnittC, Klammerstamm, Baumfallende, KranBaum, KranKrone, Lang_Min, Lang_Max, Lang_Zugabe, Lang_ZugabeEinheit, Lang_Rund, Dm_Min, Dm_Max, Zopf_Min, Zopf_Max, entrindet, Mittenring, vermessen, abgelaengt, gesetzt, abgelegt, Bemerkung FROM Sortimente "
            If conn71Forstamt.State = ConnectionState.Closed Then
                conn71Forstamt.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Forstamt)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Forstamt.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableVorgabeSortiment !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Forstamt.Close()
            GetTableVorgabeSortiment = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Reads the EST_ZuB1 rows that belong to a Hieb_ID row, matched on all five key fields FWJ,
    ''' FA, FB, Hnr and Var. Running the same join means the filter built in ImportAltdatenHieb
    ''' selects exactly the rows of the chosen Hieb entries.
    ''' </summary>
    Private Function GetTableM6ZuschlagESTuKSV(ByVal strFilter As String) As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            ' strFilter is appended after the join, so it becomes the query's WHERE clause. An
            ' empty filter returns the EST_ZuB1 rows of all Hieb entries.
            Dim strSQL As String = "SELECT EST_ZuB1.FWJ, EST_ZuB1.FA, EST_ZuB1.FB, EST_ZuB1.Hnr, EST_ZuB1.Var, EST_ZuB1.Ab_Nr, EST_ZuB1.Ba, EST_ZuB1.entrindet, EST_ZuB1.Formstufe, EST_ZuB1.Summe FROM Hieb_ID INNER JOIN EST_ZuB1 ON (Hieb_ID.Var = EST_ZuB1.Var) AND (Hieb_ID.Hnr = EST_ZuB1.Hnr) AND (Hieb_ID.FB = EST_ZuB1.FB) AND (Hieb_ID.FA = EST_ZuB1.FA) AND (Hieb_ID.FWJ = EST_ZuB1.FWJ) " & strFilter
            If conn71Hieb.State = ConnectionState.Closed Then
                conn71Hieb.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Hieb)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableM6ZuschlagESTuKSV !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Hieb.Close()
            GetTableM6ZuschlagESTuKSV = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Same five-field join to Hieb_ID as the other Hieb readers. WV_ZuB rows without a matching
    ''' Hieb_ID row are never returned.
    ''' </summary>
    Private Function GetTableM6ZuschlagWV(ByVal strFilter As String) As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            Dim strSQL As String = "SELECT WV_ZuB.FWJ, WV_ZuB.FA, WV_ZuB.FB, WV_ZuB.Hnr, WV_ZuB.Var, WV_ZuB.Ab_Nr, WV_ZuB.Ba, WV_ZuB.Kurzholz, WV_ZuB.vermessen FROM Hieb_ID INNER JOIN WV_ZuB ON (Hieb_ID.Var = WV_ZuB.Var) AND (Hieb_ID.Hnr = WV_ZuB.Hnr) AND (Hieb_ID.FB = WV_ZuB.FB) AND (Hieb_ID.FA = WV_ZuB.FA) AND (Hieb_ID.FWJ = WV_ZuB.FWJ) " & strFilter
            If conn71Hieb.State = ConnectionState.Closed Then
                conn71Hieb.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Hieb)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableM6ZuschlagWV !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Hieb.Close()
            GetTableM6ZuschlagWV = dtblDaten
        End Try
    End Function

    ''' <summary>
    ''' Links Abschnitt numbers to Los numbers for each Hieb entry, through the same five-field
    ''' join. It is only reached after the Los and Preis stages of ImportAltdatenHieb have
    ''' succeeded.
    ''' </summary>
    Private Function GetTableM6TALos(ByVal strFilter As String) As DataTable
        Dim dtblDaten As DataTable = Nothing
        Try
            ' An INNER JOIN, so Abschnitt_Los rows whose FWJ, FA, FB, Hnr or Var do not match a
            ' Hieb_ID row are dropped, whatever the filter says.
            Dim strSQL As String = "SELECT Abschnitt_Los.FWJ, Abschnitt_Los.FA, Abschnitt_Los.FB, Abschnitt_Los.Hnr, Abschnitt_Los.Var, Abschnitt_Los.Ab_Nr, Abschnitt_Los.Los_Nr, Abschnitt_Los.Ba FROM Hieb_ID INNER JOIN Abschnitt_Los ON (Hieb_ID.Var = Abschnitt_Los.Var) AND (Hieb_ID.Hnr = Abschnitt_Los.Hnr) AND (Hieb_ID.FB = Abschnitt_Los.FB) AND (Hieb_ID.FA = Abschnitt_Los.FA) AND (Hieb_ID.FWJ = Abschnitt_Los.FWJ) " & strFilter
            If conn71Hieb.State = ConnectionState.Closed Then
                conn71Hieb.Open()
            End If
            Dim cmd As New OleDbCommand(strSQL, conn71Hieb)
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtblDaten = New DataTable
                da.Fill(dtblDaten)
            End If
        Catch ex As Exception
            Dim strMeldung As String = "Meldung !"
            strMeldung = Now.ToLongTimeString & " - Fehler clsImportAltdaten.GetTableM6TALos !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf
            ErrorImport.FehlerHinzufügen(strMeldung)
            dtblDaten = Nothing
        Finally
            conn71Hieb.Close()
            GetTableM6TALos = dtblDaten
        End Try
    End Function

#End Region 'subs und funktionen

End Class
