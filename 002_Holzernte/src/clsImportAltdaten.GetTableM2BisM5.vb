' Loads legacy records from the database reached through conn71Hieb into DataTables, with one
' private function per source table or table group. Each function builds a SQL SELECT that
' inner-joins its table with Hieb_ID on the FWJ, FA, FB, Hnr and Var columns, appends the caller's
' strFilter text unchanged, and fills a new DataTable through an OleDbDataAdapter. All functions
' share conn71Hieb: they open it only when it is closed and close it again in Finally, so it is
' closed after every call. On any exception the details are passed to ErrorImport.FehlerHinzufügen
' and the function returns Nothing instead of throwing.
Imports Holzernte.clsConnStrSetup
Imports Holzernte.clsHEError
Imports Holzernte.FUNCTION_DELS

Imports System.Data.OleDb

Partial Public Class clsImportAltdaten

    '---------------------------------------------------------------------------------------------
    Private Function GetTableTeilarbeit(strFilter As String) As DataTable
        ' Stays Nothing unless Fill runs, so both an exception and a connection that is not open
        ' yield Nothing, while a query that matches no rows yields an empty table that still has
        ' its columns.
        Dim dtbRet As DataTable = Nothing
        ' The returned columns carry the AS aliases, for example Kosten_EST.Sockellohn arrives as
        ' EST_Sockellohn_EURh, so code reading this table must use the alias names; same-named
        ' source columns from different cost tables, such as Zeitgrad, LNK or MWSt, are kept apart
        ' only by their distinct aliases.
        Try
            ' The four cost tables are LEFT JOINed to Abschnitt on six columns (FWJ, FA, FB, Hnr,
            ' Var, Ab_Nr), so every Abschnitt row survives even without cost data, and its missing
            ' cost columns come back as DBNull. The whole group is then INNER JOINed to Hieb_ID on
            ' five of those columns, which drops Abschnitt rows with no matching Hieb_ID row. If
            ' one Abschnitt row matches two kosten_Stuecklohn rows, it appears twice, once per
            ' Kostenart_Nr, and the ORDER BY keeps such rows adjacent. Because strFilter sits
            ' between the joins and the ORDER BY, it may only be empty or a WHERE clause.
            Dim cmdString As String = _
                  "SELECT Abschnitt.FWJ, Abschnitt.FA, Abschnitt.FB, Abschnitt.Hnr, Abschnitt.Var, " &
                        "Abschnitt.Ab_Nr, Kosten_Stuecklohn.Kostenart_Nr, Abschnitt.Ab_Art, Abschnitt.Einsatz_Nr, " &
                        "Abschnitt.Lohnform_Nr, Abschnitt.Flaechenanteil, Abschnitt.Begrenzungsart_Nr, " &
                        "Abschnitt.Begrenzung, Abschnitt.Ba, " &
                        "Kosten_EST.Sockellohn AS EST_Sockellohn_EURh, " &
                        "Kosten_EST.GarantieLohn AS EST_GarantieLohn_EURh, " &
                        "Kosten_EST.VerdienstGrenze AS EST_VerdienstGrenze_EURh, " &
                        "Kosten_EST.Gfakt_Arbeiter AS EST_GfaktArbeiter_CtMin, " &
                        "Kosten_EST.Gfakt_MS AS EST_GfaktMS_CtMin, " &
                        "Kosten_EST.Werkzeug AS EST_Werkzeug_EURh, " &
                        "Kosten_EST.LNK AS EST_LNK_pz, " &
                        "Kosten_EST.ZuA AS ESTZuschlagA_pz, " &
                        "Kosten_EST.Vorliefentf_IL AS ESTVorliefEntfIL_m, " &
                        "Kosten_EST.Vorliefentf_IS AS ESTVorliefEntfIS_m, " &
                        "Kosten_EST.Stosslaenge AS ESTStosslaengeIS_m, " &
                        "Kosten_EST.entrindet AS ESTEntrindetManuell, " &
                        "Kosten_EST.ab_Klasse AS ESTEntrindAbKlasseID, " &
                        "Kosten_EST.imSaft AS ESTEntrindimSaft_pz, " &
                        "Kosten_EST.ausserSaft AS ESTEntrindausserSaft_pz, " &
                        "Kosten_EST.nachtraeglich AS ESTEntrindnachtraeglich_pz, " &
                        "Kosten_EST.Zeitgrad AS EST_Zeitgrad_pz, " &
                        "Kosten_EST.Rotte AS EST_Rotte, " &
                        "Kosten_EST.Unternehmer_Zu AS EST_UnternehmerZu_pz, " &
                        "Kosten_EST.MWSt AS EST_MwSt_pz, " &
                        "Kosten_EST.ZuSth AS ESTZuschlagSth_pz, " &
                        "Kosten_Seil.Tarif_Nr AS SeilTarifID, " &
                        "Kosten_Seil.RueckEntf AS SeilRueckEntf, " &
                        "Kosten_Seil.KorrFakt AS SeilKorrFakt, " &
                        "Kosten_Seil.GarantieLohn AS Seil_GarantieLohn_EURh, " &
                        "Kosten_Seil.VerdienstGrenze AS Seil_VerdienstGrenze_EURh, " &
                        "Kosten_Seil.Gfakt_arbeiter AS Seil_GfaktArbeiter_CtMin, " &
                        "Kosten_Seil.LNK AS Seil_LNK_pz, " &
                        "Kosten_Seil.Gfakt_MS AS Seil_GfaktMS_CtMin, " &
                        "Kosten_Seil.Werkzeug AS Seil_Werkzeug_EURh, " &
                        "Kosten_Seil.Mietsatz AS Seil_Mietsatz_EURMAS, " &
                        "Kosten_Seil.Zuab_Arb AS SeilZuschlagAodArb, " &
                        "Kosten_Seil.Zuab_MS AS SeilZuschlagBodMS, " &
                        "Kosten_Seil.Zeitgrad AS Seil_Zeitgrad_pz, " &
                        "Kosten_Seil.Unternehmer_Zu AS Seil_UnternehmerZu_pz, " &
                        "Kosten_Seil.MWSt AS Seil_MwSt_pz, " &
                        "kosten_Stuecklohn.Ma_Nr AS Stck_MaschineID, " &
                        "kosten_Stuecklohn.Tarif_Nr AS StckTarifID, " &
                        "kosten_Stuecklohn.Bezug_Nr AS Stck_BezugID, " &
                        "kosten_Stuecklohn.Bezug_Wert AS Stck_Bezug_Wert, " &
                        "kosten_Stuecklohn.Einheit_Nr AS StckEinheitID, " &
                        "kosten_Stuecklohn.Anzahl AS StckAnzahl, " &
                        "kosten_Stuecklohn.LohnKosten AS StckLohnKosten, " &
                        "kosten_Stuecklohn.Sachkosten AS StckSachkosten, " &
                        "kosten_Stuecklohn.Zuschlag AS Stck_Zuschlag_pz, " &
                        "kosten_Stuecklohn.GeldEinheit_Nr AS Stck_FlagMwSt, " &
                        "kosten_Stuecklohn.MwSt AS Stck_MwSt_pz, " &
                        "kosten_Stuecklohn.Dauer AS StckDauer_h, " &
                        "kosten_Stuecklohn.Rotte AS Stck_Rotte, " &
                        "kosten_Stuecklohn.LNK AS Stck_LNK_pz, " &
                        "Kosten_Zeitlohn.Ma_Nr AS Zeit_MaschineID, " &
                        "Kosten_Zeitlohn.Tarif_Nr AS ZeitTarifID, " &
                        "Kosten_Zeitlohn.Bezug_Nr AS Zeit_BezugID, " &
                        "Kosten_Zeitlohn.Bezug_Wert AS Zeit_Bezug_Wert, " &
                        "Kosten_Zeitlohn.FAS_MAS AS ZeitFASproMAS, " &
                        "Kosten_Zeitlohn.Leistung_Einheit_Nr AS ZeitEinheitID, " &
                        "Kosten_Zeitlohn.Anzahl AS ZeitAnzahl, " &
                        "Kosten_Zeitlohn.Leistung_Masch AS ZeitLeistungMaschine, " &
                        "Kosten_Zeitlohn.ArbZeit AS ZeitArbZeit, " &
                        "Kosten_Zeitlohn.MSZeit AS ZeitMSZeit, " &
                        "Kosten_Zeitlohn.Zuschlag AS Zeit_Zuschlag_pz, " &
                        "Kosten_Zeitlohn.Lohn AS ZeitLohn_EURh, " &
                        "Kosten_Zeitlohn.LNK AS Zeit_LNK_pz, " &
                        "Kosten_Zeitlohn.Mietsatz AS Zeit_Mietsatz_EURMAS, " &
                        "Kosten_Zeitlohn.MSSatz AS ZeitMSSatz_EURh, " &
                        "Kosten_Zeitlohn.Sonst_Kosten AS ZeitSonstKosten_EUR, " &
                        "Kosten_Zeitlohn.Werkzeug AS Zeit_Werkzeug_EURh, " &
                        "Kosten_Zeitlohn.Rotte AS Zeit_Rotte, " &
                        "Kosten_Zeitlohn.Unternehmer_Zu AS Zeit_UnternehmerZu_pz, " &
                        "Kosten_Zeitlohn.MWSt AS Zeit_MwSt_pz " &
                  "FROM Hieb_ID INNER JOIN ((((Abschnitt LEFT JOIN Kosten_EST " &
                        "ON (Abschnitt.Ab_Nr = Kosten_EST.Ab_Nr) AND (Abschnitt.Var = Kosten_EST.Var) " &
                        "AND (Abschnitt.Hnr = Kosten_EST.Hnr) AND (Abschnitt.FB = Kosten_EST.FB) " &
                        "AND (Abschnitt.FA = Kosten_EST.FA) AND (Abschnitt.FWJ = Kosten_EST.FWJ)) LEFT JOIN Kosten_Seil " &
                        "ON (Abschnitt.Ab_Nr = Kosten_Seil.Ab_Nr) AND (Abschnitt.Var = Kosten_Seil.Var) " &
                        "AND (Abschnitt.Hnr = Kosten_Seil.Hnr) AND (Abschnitt.FB = Kosten_Seil.FB) " &
                        "AND (Abschnitt.FA = Kosten_Seil.FA) AND (Abschnitt.FWJ = Kosten_Seil.FWJ)) LEFT JOIN kosten_Stuecklohn " &
                        "ON (Abschnitt.Ab_Nr = kosten_Stuecklohn.Ab_Nr) AND (Abschnitt.Var = kosten_Stuecklohn.Var) " &
                        "AND (Abschnitt.Hnr = kosten_Stuecklohn.Hnr) AND (Abschnitt.FB = kosten_Stuecklohn.FB) " &
                        "AND (Abschnitt.FA = kosten_Stuecklohn.FA) AND (Abschnitt.FWJ = kosten_Stuecklohn.FWJ)) " &
                        "LEFT JOIN Kosten_Zeitlohn " &
                        "ON (Abschnitt.Ab_Nr = Kosten_Zeitlohn.Ab_Nr) " &
                        "AND (Abschnitt.Var = Kosten_Zeitlohn.Var) " &
                        "AND (Abschnitt.Hnr = Kosten_Zeitlohn.Hnr) " &
                        "AND (Abschnitt.FB = Kosten_Zeitlohn.FB) " &
                        "AND (Abschnitt.FA = Kosten_Zeitlohn.FA) " &
                        "AND (Abschnitt.FWJ = Kosten_Zeitlohn.FWJ)) " &
                        "ON (Hieb_ID.Var = Abschnitt.Var) " &
                        "AND (Hieb_ID.Hnr = Abschnitt.Hnr) " &
                        "AND (Hieb_ID.FB = Abschnitt.FB) " &
                        "AND (Hieb_ID.FA = Abschnitt.FA) " &
                        "AND (Hieb_ID.FWJ = Abschnitt.FWJ) " &
                   strFilter & _
                        " ORDER BY Abschnitt.FWJ, Abschnitt.FA, Abschnitt.FB, Abschnitt.Hnr, Abschnitt.Var, " &
                        "Abschnitt.Ab_Nr, kosten_Stuecklohn.Kostenart_Nr;"

            ' Only a closed connection is opened here; if it is in any other state the Open check
            ' below skips the fill and the method returns Nothing.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()

            ' The command is bound to the shared connection, which is already open, so the
            ' adapter's Fill uses it as it is.
            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            ' With AddWithKey, Fill creates the result columns and, where the provider reports
            ' one, the primary key; when a key is present, an incoming row that repeats a key
            ' value updates the earlier row instead of being added.
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' Fill is attempted only when opening succeeded; otherwise dtbRet stays Nothing and no
            ' error is logged.
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            ' The initial text is overwritten at once by the full message below.
            Dim msg As String = "Meldung !"
            ' The log entry holds the time, the method name, the exception message, its source and
            ' the failing method, each on its own line, with a tab after each label.
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableTeilarbeit!" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' The error is recorded and not rethrown, so a caller sees a failure only as a Nothing
            ' result.
            ErrorImport.FehlerHinzufügen(msg)

            ' Discards any table that Fill had partly loaded before the exception.
            dtbRet = Nothing
        Finally
            ' Runs after success and failure alike, so conn71Hieb is closed on return even if it
            ' was already open when the method started.
            conn71Hieb.Close()
            ' Assigning to the function name in Finally sets the return value: the filled table,
            ' or Nothing after a failure or when the connection was not open.
            GetTableTeilarbeit = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM5LosWert(strFilter As String) As DataTable
        ' Follows the same load pattern as GetTableTeilarbeit: Nothing on failure, an empty table
        ' when no row matches.
        Dim dtbRet As DataTable = Nothing
        Try
            ' LosWert is inner-joined to Hieb_ID on the five key columns, so only LosWert rows
            ' that have a matching Hieb_ID row are returned, once per matching Hieb_ID row.
            ' strFilter comes last and there is no ORDER BY, so the row order depends on the
            ' database unless the filter text supplies one.
            Dim cmdString As String = _
                  "SELECT " &
                        "LosWert.FWJ, LosWert.FA, LosWert.FB, LosWert.Hnr, LosWert.Var, LosWert.Ba, LosWert.Los_Nr, " &
                        "LosWert.Lang, LosWert.Guete, LosWert.Dmin, LosWert.Dmax, LosWert.Wert, LosWert.Durchmesserart " &
                  "FROM Hieb_ID INNER JOIN LosWert " &
                        "ON (Hieb_ID.Var = LosWert.Var) " &
                        "AND (Hieb_ID.Hnr = LosWert.Hnr) " &
                        "AND (Hieb_ID.FB = LosWert.FB) " &
                        "AND (Hieb_ID.FA = LosWert.FA) " &
                        "AND (Hieb_ID.FWJ = LosWert.FWJ) " &
                   strFilter


            ' The previous loader closes the shared connection in its Finally, so each call
            ' reopens it here.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()
            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' Fills the new table from the joined LosWert query.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM5LosWert !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' Logged the same way as in the other loaders, with this method's name in the text.
            ErrorImport.FehlerHinzufügen(msg)

            ' A failed load never returns a partial table.
            dtbRet = Nothing
        Finally
            ' Closed here as well, leaving the connection closed for the next loader.
            conn71Hieb.Close()
            ' The result is Nothing after a failure.
            GetTableM5LosWert = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM5Preis(strFilter As String) As DataTable
        ' Nothing is returned if the load fails or the connection does not open.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Holzpreise is first inner-joined to MwSt on the five key columns, and that result is
            ' joined to Hieb_ID, so a Holzpreise row with no MwSt row for the same key is left
            ' out. Columns listed without a table prefix, such as Sortiment or Skonto, must each
            ' exist in only one of the three tables for the query to resolve. MwSt.MwSt adds that
            ' table's value to each price row.
            Dim cmdString As String = _
                  "SELECT " &
                        "Holzpreise.FWJ, Holzpreise.FA, Holzpreise.FB, Holzpreise.Hnr, Holzpreise.Var, Holzpreise.Ba, Holzpreise.Los_Nr, " &
                        "HKS_Sorte_Nr, HKS_Guete_Nr, Sortiment, Kaeufer, Masse_Einheit_Nr, Erloes_Einheit_Nr, " &
                        "DPreisJaNein, DPreis, L1a, L1b1, L1b2, L2a, L2b, L3a, L3b, L4, L5, L6, " &
                        "C_HolzAbschlag, CGW_HolzAbschlag, D_Holzpreis, ZuAbschlag, AbzugfHiR, Skonto, MwSt.MwSt " &
                  "FROM Hieb_ID INNER JOIN (Holzpreise INNER JOIN MwSt " &
                        "ON (Holzpreise.FWJ = MwSt.FWJ) " &
                        "AND (Holzpreise.FA = MwSt.FA) " &
                        "AND (Holzpreise.FB = MwSt.FB) " &
                        "AND (Holzpreise.Hnr = MwSt.Hnr) " &
                        "AND (Holzpreise.Var = MwSt.Var)) " &
                        "ON (Hieb_ID.Var = Holzpreise.Var) " &
                        "AND (Hieb_ID.Hnr = Holzpreise.Hnr) " &
                        "AND (Hieb_ID.FB = Holzpreise.FB) " &
                        "AND (Hieb_ID.FA = Holzpreise.FA) " &
                        "AND (Hieb_ID.FWJ = Holzpreise.FWJ)" &
                   strFilter


            ' Reopens the shared connection that the earlier call closed.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()
            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' Each Holzpreise row that passes both joins becomes one row here.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM5Preis !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' The error is recorded under GetTableM5Preis.
            ErrorImport.FehlerHinzufügen(msg)

            ' Callers must check for Nothing before using the table.
            dtbRet = Nothing
        Finally
            ' Leaves the shared connection closed.
            conn71Hieb.Close()
            ' Returns the table, or Nothing after a failure.
            GetTableM5Preis = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM4EnergieholzNutzung(strFilter As String) As DataTable
        ' Same contract as the other loaders: a table on success and Nothing on any error.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Returns one row per EnergieholzNutzung record whose five key columns match a Hieb_ID
            ' row. The join conditions are listed in a different order from the other loaders,
            ' which does not change which rows are returned.
            Dim cmdString As String = _
                  "SELECT " &
                        "EnergieholzNutzung.FWJ, EnergieholzNutzung.FA, EnergieholzNutzung.FB, " &
                        "EnergieholzNutzung.Hnr, EnergieholzNutzung.Var, EnergieholzNutzung.Ba, " &
                        "EnergieholzNutzung.DerbholzNutz, EnergieholzNutzung.ReisigNutz, EnergieholzNutzung.Dmax, " &
                        "EnergieholzNutzung.Wassergehalt_frisch, EnergieholzNutzung.Wassergehalt_lutro " &
                  "FROM Hieb_ID INNER JOIN EnergieholzNutzung " &
                        "ON (Hieb_ID.FWJ = EnergieholzNutzung.FWJ) " &
                        "AND (Hieb_ID.FA = EnergieholzNutzung.FA) " &
                        "AND (Hieb_ID.FB = EnergieholzNutzung.FB) " &
                        "AND (Hieb_ID.Hnr = EnergieholzNutzung.Hnr) " &
                        "AND (Hieb_ID.Var = EnergieholzNutzung.Var) " &
                   strFilter

            ' Opened on demand, as in every loader in this class.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()

            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' An empty table means no EnergieholzNutzung row matched Hieb_ID and the filter.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM4EnergieholzNutzung !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' Logged under this method's name; the caller gets Nothing.
            ErrorImport.FehlerHinzufügen(msg)

            dtbRet = Nothing
        Finally
            ' Closed regardless of the outcome.
            conn71Hieb.Close()
            GetTableM4EnergieholzNutzung = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM4Los(strFilter As String) As DataTable
        ' Nothing is returned on any error.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Reads the Los rows through the same five-column Hieb_ID join. Both Masse_Einheit_Nr
            ' and Masse_Einheit are selected as separate columns, and strFilter is appended after
            ' the join conditions.
            Dim cmdString As String = _
                  "SELECT " &
                        "Los.FWJ, Los.FA, Los.FB, Los.Hnr, Los.Var, Los.Los_Nr, Los.Ba, Los.Sortiment, Los.HKS_Sorte_Nr, " &
                        "Los.Prioritaet,  Los.HKSGut_von_Nr, Los.HKSGut_bis_Nr, Los.NaechstAbschnittC, " &
                        "Los.Klammerstamm, Los.Baumfallende, Los.KranBaum, Los.KranKrone, Los.Lang_Min, Los.Lang_Max, " &
                        "Los.Lang_Zugabe, Los.Lang_Zugabe_Einheit, Los.Lang_Rund, Los.Dm_Min, Los.Dm_Max, " &
                        "Los.DZ_Min, Los.DZ_Max, Los.entrindet, Los.Mittenring, Los.vermessen, Los.abgelaengt, " &
                        "Los.gesetzt, Los.abgelegt, Los.Masse_Einheit_Nr, Los.Masse_Einheit, " &
                        "Los.Masse_Min, Los.Masse_Max " &
                  "FROM Hieb_ID INNER JOIN Los " &
                        "ON (Hieb_ID.Var = Los.Var) " &
                        "AND (Hieb_ID.Hnr = Los.Hnr) " &
                        "AND (Hieb_ID.FB = Los.FB) " &
                        "AND (Hieb_ID.FA = Los.FA) " &
                        "AND (Hieb_ID.FWJ = Los.FWJ) " &
                     strFilter

            ' Reopens the shared connection that was closed after the previous load.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()

            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' Rows keep the source column names because this query uses no aliases.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM4Los !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' The failure is recorded and not rethrown.
            ErrorImport.FehlerHinzufügen(msg)

            dtbRet = Nothing
        Finally
            ' Closes the connection for the next loader.
            conn71Hieb.Close()
            GetTableM4Los = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM3GueteIL(strFilter As String) As DataTable
        ' Same load pattern as the other loaders in this class.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Selects the three percentage columns of Guete_IL for each Guete_IL row whose key
            ' matches Hieb_ID; strFilter follows the join, so it may only be empty or begin a
            ' WHERE clause.
            Dim cmdString As String = _
                 "SELECT " &
                        "Guete_IL.FWJ, Guete_IL.FA, Guete_IL.FB, " &
                        "Guete_IL.Hnr, Guete_IL.Var, Guete_IL.Ba, " &
                        "Guete_IL.IN_Proz, Guete_IL.IF_Proz, Guete_IL.IK_Proz " &
                 "FROM Hieb_ID INNER JOIN Guete_IL " &
                        "ON (Hieb_ID.Var = Guete_IL.Var) " &
                        "AND (Hieb_ID.Hnr = Guete_IL.Hnr) " &
                        "AND (Hieb_ID.FB = Guete_IL.FB) " &
                        "AND (Hieb_ID.FA = Guete_IL.FA) " &
                        "AND (Hieb_ID.FWJ = Guete_IL.FWJ) " &
                        strFilter


            ' Opened only when closed, as elsewhere.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()

            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' One row per matching Guete_IL record.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM3GueteIL !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' Logged under GetTableM3GueteIL.
            ErrorImport.FehlerHinzufügen(msg)

            dtbRet = Nothing
        Finally
            ' The shared connection ends closed.
            conn71Hieb.Close()
            GetTableM3GueteIL = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM3GueteStamm(strFilter As String) As DataTable
        ' Returns Nothing on failure.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Guete_Sth and Guete_Sth_Kollektive are inner-joined on six columns, Ba included,
            ' before the Hieb_ID join, so each result row pairs one Guete_Sth row with its
            ' Kollektive row for the same Ba, and a Guete_Sth row without a Kollektive counterpart
            ' is dropped. The K1, K2 and K3 column sets come side by side from the Kollektive
            ' table.
            Dim cmdString As String = _
                  "SELECT " &
                        "Guete_Sth.FWJ, Guete_Sth.FA, Guete_Sth.FB, " &
                        "Guete_Sth.Hnr, Guete_Sth.Var, Guete_Sth.Ba, Guete_Sth.Stamm_Ant, " &
                        "Guete_Sth.Gut1_Nr, Guete_Sth.Lang1, " &
                        "Guete_Sth.Gut2_Nr, Guete_Sth.Lang2, " &
                        "Guete_Sth.Gut3_Nr, " &
                        "Guete_Sth_Kollektive.Stamm_Ant_K1, Guete_Sth_Kollektive.Gut1K1_Nr, " &
                        "Guete_Sth_Kollektive.Lang1K1, Guete_Sth_Kollektive.Gut2K1_Nr, " &
                        "Guete_Sth_Kollektive.Lang2K1, Guete_Sth_Kollektive.Gut3K1_Nr, " &
                        "Guete_Sth_Kollektive.Stamm_Ant_K2, Guete_Sth_Kollektive.Gut1K2_Nr, " &
                        "Guete_Sth_Kollektive.Lang1K2, Guete_Sth_Kollektive.Gut2K2_Nr, " &
                        "Guete_Sth_Kollektive.Lang2K2, Guete_Sth_Kollektive.Gut3K2_Nr, " &
                        "Guete_Sth_Kollektive.Stamm_Ant_K3, Guete_Sth_Kollektive.Gut1K3_Nr, " &
                        "Guete_Sth_Kollektive.Lang1K3, Guete_Sth_Kollektive.Gut2K3_Nr, " &
                        "Guete_Sth_Kollektive.Lang2K3, Guete_Sth_Kollektive.Gut3K3_Nr " &
                  "FROM Hieb_ID INNER JOIN " &
                        "(Guete_Sth INNER JOIN Guete_Sth_Kollektive " &
                        "ON (Guete_Sth.FWJ = Guete_Sth_Kollektive.FWJ) " &
                        "AND (Guete_Sth.FA = Guete_Sth_Kollektive.FA) " &
                        "AND (Guete_Sth.FB = Guete_Sth_Kollektive.FB) " &
                        "AND (Guete_Sth.Hnr = Guete_Sth_Kollektive.Hnr) " &
                        "AND (Guete_Sth.Var = Guete_Sth_Kollektive.Var) " &
                        "AND (Guete_Sth.Ba = Guete_Sth_Kollektive.Ba)) " &
                        "ON (Hieb_ID.Var = Guete_Sth.Var) " &
                        "AND (Hieb_ID.Hnr = Guete_Sth.Hnr) " &
                        "AND (Hieb_ID.FB = Guete_Sth.FB) " &
                        "AND (Hieb_ID.FA = Guete_Sth.FA) " &
                        "AND (Hieb_ID.FWJ = Guete_Sth.FWJ) " &
                        strFilter

            ' Reopened on each call because the previous loader closed it.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()

            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' Fills one row per matched pair of Guete_Sth and Guete_Sth_Kollektive rows.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM3GueteStamm !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' Recorded under GetTableM3GueteStamm.
            ErrorImport.FehlerHinzufügen(msg)

            dtbRet = Nothing
        Finally
            ' Closed regardless of the outcome.
            conn71Hieb.Close()
            GetTableM3GueteStamm = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM2Bhd71(strFilter As String) As DataTable
        ' Nothing on failure, otherwise the grouped BHD rows.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Adds a BHD > 0 condition to the caller's filter. For strFilter " WHERE Hieb_ID.Hnr =
            ' 5" the result is " WHERE Hieb_ID.Hnr = 5 AND BHD.BHD > 0"; for an empty string it is
            ' " WHERE BHD.BHD > 0". The test ignores case and looks for WHERE anywhere in the
            ' text. A Nothing filter makes ToUpper throw, which the Catch logs before the method
            ' returns Nothing.
            If strFilter.ToUpper.Contains("WHERE") Then
                strFilter = strFilter & " AND BHD.BHD > 0"
            Else
                strFilter = strFilter & " WHERE BHD.BHD > 0"
            End If

            ' Rows are grouped on every selected column except Anz, so FIRST() of a grouped column
            ' just returns that group's value and only Anz is totalled. Two BHD rows with equal
            ' key columns, BHD 32 and the same SL, with Anz 3 and 4, come back as one row with Anz
            ' 7. The aliases keep the plain column names. The filter must come before GROUP BY, so
            ' it has to be a WHERE clause.
            Dim cmdString As String = _
                 "SELECT " &
                        "FIRST(BHD.FWJ) AS FWJ, FIRST(BHD.FA) AS FA, FIRST(BHD.FB) AS FB, FIRST(BHD.Hnr) AS Hnr, FIRST(BHD.Var) AS Var, " &
                        "FIRST(BHD.Ba) AS Ba, FIRST(BHD.BHD) AS BHD, SUM(BHD.Anz) AS Anz, FIRST(BHD.SL) AS SL " &
                  "FROM Hieb_ID INNER JOIN BHD " &
                        "ON (Hieb_ID.Var = BHD.Var) " &
                        "AND (Hieb_ID.Hnr = BHD.Hnr) " &
                        "AND (Hieb_ID.FB = BHD.FB) " &
                        "AND (Hieb_ID.FA = BHD.FA) " &
                        "AND (Hieb_ID.FWJ = BHD.FWJ) " &
                        strFilter & _
                        " GROUP BY BHD.FWJ, BHD.FA, BHD.FB, BHD.Hnr, BHD.Var, BHD.Ba, BHD.BHD, BHD.SL "

            ' Opened only when closed, as in the other loaders.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()
            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' Rows with BHD of zero or below, or with BHD null, are not in the result because
                ' of the added condition.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM2Bhd71 !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' The failure is logged and the result is Nothing.
            ErrorImport.FehlerHinzufügen(msg)

            dtbRet = Nothing
        Finally
            ' Closed regardless of the outcome.
            conn71Hieb.Close()
            GetTableM2Bhd71 = dtbRet
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Private Function GetTableM2Hoehe71(strFilter As String) As DataTable
        ' Returns Nothing on failure.
        Dim dtbRet As DataTable = Nothing
        Try
            ' Hoehe is written as the left side of the inner join here, which returns the same
            ' rows as the other order. Unlike GetTableM2Bhd71, no BHD condition or grouping is
            ' added, so every Hoehe row matching Hieb_ID and strFilter is returned as stored.
            Dim cmdString As String = _
                  "SELECT " &
                        "Hoehe.FWJ, Hoehe.FA, Hoehe.FB, " &
                        "Hoehe.Hnr, Hoehe.Var, Hoehe.Ba, " &
                        "Hoehe.BHD, Hoehe.Hoehe " &
                  "FROM Hoehe INNER JOIN Hieb_ID " &
                        "ON (Hoehe.Var = Hieb_ID.Var) " &
                        "AND (Hoehe.Hnr = Hieb_ID.Hnr) " &
                        "AND (Hoehe.FB = Hieb_ID.FB) " &
                        "AND (Hoehe.FA = Hieb_ID.FA) " &
                        "AND (Hoehe.FWJ = Hieb_ID.FWJ) " &
                        strFilter

            ' Reopens the shared connection.
            If conn71Hieb.State = ConnectionState.Closed Then conn71Hieb.Open()
            Dim cmd As OleDbCommand = New OleDbCommand(cmdString, conn71Hieb)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
            If conn71Hieb.State = ConnectionState.Open Then
                dtbRet = New DataTable()
                ' One row per matching Hoehe record.
                adp.Fill(dtbRet)
            End If
        Catch ex As Exception
            Dim msg As String = "Meldung !"
            msg = Now.ToLongTimeString & " - " & "Fehler clsImportAltdaten.GetTableM2Hoehe71 !" & vbCrLf & _
                        " Meldung: " & ex.Message & vbCrLf & _
                        " Quelle:" & Chr(9) & ex.Source & vbCrLf & _
                        " Methode:" & Chr(9) & ex.TargetSite.ToString & vbCrLf
            ' Logged under GetTableM2Hoehe71.
            ErrorImport.FehlerHinzufügen(msg)

            dtbRet = Nothing
        Finally
            ' Leaves the shared connection closed.
            conn71Hieb.Close()
            ' Returns the table, or Nothing after a failure.
            GetTableM2Hoehe71 = dtbRet
        End Try
    End Function
End Class
