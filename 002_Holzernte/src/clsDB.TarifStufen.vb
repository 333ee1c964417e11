' Reads tariff lookup data through the shared OleDb connection clsGlobal.cnnDbHieb: default
' quality and grade IDs, grade and tree-species names, the Stückmass bounds of the MGV, WV and
' WIND stage tables, and per-stage values from Def1TarifTabWV and Def1TarifTabWIND. Each method
' opens the shared connection if it is closed, runs one command, reads its result, closes the
' reader and leaves the connection open for the next call. A stage ID such as one returned by
' GetWVStufeID can be passed as StufeID to GetZuschlagWV, whose Select Case turns it into a column
' name. Missing rows and NULLs do not raise errors here; methods return 0, -1 or an empty string,
' or leave ByRef arguments unchanged, so callers must tell these defaults apart from real data.
' The shared field intTrue is spliced into the three default lookups, so its value at call time
' decides which rows count as standard.
Imports System.Data.OleDb

Partial Public Class clsDB

    ''' <summary>
    ''' Concatenated as text into the WHERE Standard = … filters of GetStandardQualitaet,
    ''' GetStandardGueteklasseSTH and GetStandardGueteklasseIL. As a shared Int16 it starts at 0
    ''' until some caller assigns it, and any change affects every later call from anywhere in the
    ''' program.
    ''' </summary>
    Public Shared intTrue As Int16

    ''' <summary>
    ''' Returns IDGQual of the first DefM3GueteQual row whose Standard column equals intTrue. With
    ''' no ORDER BY, the row picked when several match depends on the database's scan order; when
    ''' none match or the value is NULL, the Int16 default 0 is returned, so a caller cannot tell
    ''' "no default row" from a real ID 0.
    ''' </summary>
    Public Shared Function GetStandardQualitaet() As Int16

        Dim strSQL As String
        Dim cmdGueteklasse As New OleDbCommand
        Dim readGueteklasse As OleDbDataReader
        ' Stays at its default 0 unless a non-null value is read below.
        Dim shtIDGueteklasse As Int16

        ' intTrue is inserted as a literal via CStr, not as a parameter; being numeric, the text
        ' is just its digits, e.g. a value of -1 yields "WHERE Standard = -1 ;".
        strSQL = "SELECT IDGQual " & _
                 "FROM DefM3GueteQual WHERE Standard = " & CStr(intTrue) & " ;"

        ' The connection is shared through clsGlobal and opened lazily: only the Closed state
        ' triggers Open, and nothing in this method closes it again, so it stays open for the
        ' following lookups.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdGueteklasse.Connection = clsGlobal.cnnDbHieb
        cmdGueteklasse.CommandText = strSQL
        ' ExecuteReader needs the open connection from above; a missing table or column raises an
        ' OleDbException here that is not caught in this method.
        readGueteklasse = cmdGueteklasse.ExecuteReader
        ' Only the first row is read; the HasRows guard means an empty result skips Read and
        ' leaves the 0 default.
        If readGueteklasse.HasRows Then
            readGueteklasse.Read()
            If Not readGueteklasse.IsDBNull(0) Then
                ' GetValue returns Object; the assignment relies on implicit narrowing to Int16,
                ' which throws OverflowException for values outside -32768..32767.
                shtIDGueteklasse = readGueteklasse.GetValue(0)
            End If
        End If
        ' Closing the reader releases the shared connection for the next command; an OleDb
        ' connection cannot run another command while a reader on it is still open, so skipping
        ' this would make the next lookup fail.
        If Not readGueteklasse.IsClosed Then readGueteklasse.Close()
        If Not readGueteklasse Is Nothing Then
            readGueteklasse = Nothing
        End If

        Return shtIDGueteklasse

    End Function

    ''' <summary>
    ''' Same lookup pattern as GetStandardQualitaet, but against Def1GueteKlassen restricted to rows
    ''' with IDHKSSO = 1; returns IDGuete of the first match, or 0 when nothing matches or the value
    ''' is NULL.
    ''' </summary>
    Public Shared Function GetStandardGueteklasseSTH() As Int16

        Dim strSQL As String
        Dim cmdGueteklasse As New OleDbCommand
        Dim readGueteklasse As OleDbDataReader
        Dim shtIDGueteklasse As Int16

        ' The IDHKSSO value is a fixed literal, so this query and the one in
        ' GetStandardGueteklasseIL differ only in 1 versus 2.
        strSQL = "SELECT IDGuete " & _
                 "FROM Def1GueteKlassen WHERE Standard = " & CStr(intTrue) & " AND IDHKSSO = 1 "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdGueteklasse.Connection = clsGlobal.cnnDbHieb
        cmdGueteklasse.CommandText = strSQL
        readGueteklasse = cmdGueteklasse.ExecuteReader
        ' If several standard rows share IDHKSSO = 1, only the first in scan order is used; the
        ' rest are ignored.
        If readGueteklasse.HasRows Then
            readGueteklasse.Read()
            If Not readGueteklasse.IsDBNull(0) Then
                shtIDGueteklasse = readGueteklasse.GetValue(0)
            End If
        End If
        ' The reader must be closed before the shared connection runs its next command.
        If Not readGueteklasse.IsClosed Then readGueteklasse.Close()
        If Not readGueteklasse Is Nothing Then
            readGueteklasse = Nothing
        End If

        Return shtIDGueteklasse

    End Function

    ''' <summary>
    ''' Counterpart of GetStandardGueteklasseSTH for IDHKSSO = 2, with the same results: first
    ''' matching IDGuete, or 0 when nothing matches or the value is NULL.
    ''' </summary>
    Public Shared Function GetStandardGueteklasseIL() As Int16

        Dim strSQL As String
        Dim cmdGueteklasse As New OleDbCommand
        Dim readGueteklasse As OleDbDataReader
        Dim shtIDGueteklasse As Int16

        strSQL = "SELECT IDGuete " & _
                 "FROM Def1GueteKlassen WHERE Standard = " & CStr(intTrue) & " AND IDHKSSO = 2 "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdGueteklasse.Connection = clsGlobal.cnnDbHieb
        cmdGueteklasse.CommandText = strSQL
        readGueteklasse = cmdGueteklasse.ExecuteReader
        ' An empty result leaves shtIDGueteklasse at 0.
        If readGueteklasse.HasRows Then
            readGueteklasse.Read()
            If Not readGueteklasse.IsDBNull(0) Then
                shtIDGueteklasse = readGueteklasse.GetValue(0)
            End If
        End If
        If Not readGueteklasse.IsClosed Then readGueteklasse.Close()
        If Not readGueteklasse Is Nothing Then
            readGueteklasse = Nothing
        End If

        Return shtIDGueteklasse

    End Function

    ''' <summary>
    ''' Looks up the Guete text for one IDGuete. The Do While loop reads every matching row and
    ''' overwrites NbName each time, so with duplicate IDs the last non-null value in scan order
    ''' wins; with no row or only NULLs the result is String.Empty.
    ''' </summary>
    Public Shared Function FnGetGueteName(ByVal shtIDGuete As Int16) As String

        'Name zur Güte ermitteln

        Dim strSQL As String
        Dim NbName As String = String.Empty
        Dim cmdGueteName As New OleDbCommand
        Dim readGueteName As OleDbDataReader
        Dim paramIDGuete As New OleDbParameter

        ' The ? placeholder is positional: OleDb ignores the parameter name given in
        ' Parameters.Add, so binding depends only on the order of the Add calls.
        strSQL = "SELECT Guete " & _
                 "FROM Def1GueteKlassen WHERE IDGuete = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdGueteName.Connection = clsGlobal.cnnDbHieb
        cmdGueteName.CommandText = strSQL
        ' Declared as OleDbType.Integer although the argument is Int16; the Int16 value fits the
        ' wider type without loss.
        paramIDGuete = cmdGueteName.Parameters.Add("@IDGuete", OleDbType.Integer)
        ' SourceColumn is only used when a DataAdapter maps columns; for this direct ExecuteReader
        ' it has no effect on the query.
        paramIDGuete.SourceColumn = "IDGuete"
        paramIDGuete.Value = shtIDGuete

        readGueteName = cmdGueteName.ExecuteReader

        If readGueteName.HasRows Then
            Do While readGueteName.Read
                If Not readGueteName.IsDBNull(0) Then
                    ' GetString requires a text column; a non-text Guete value would throw
                    ' InvalidCastException here instead of being converted.
                    NbName = readGueteName.GetString(0)
                End If
            Loop
        End If

        If Not readGueteName.IsClosed Then readGueteName.Close()
        If Not readGueteName Is Nothing Then
            readGueteName = Nothing
        End If

        ' The parameter belongs to the command, which goes out of scope when the method returns.
        If Not paramIDGuete Is Nothing Then paramIDGuete = Nothing

        Return NbName

    End Function

    ''' <summary>
    ''' Returns the species name from the column of Def1BaZuordnung named by Sprache, for the row
    ''' with IDBa = shtIDBa. As in FnGetGueteName, the last non-null row wins and String.Empty means
    ''' no match or only NULLs.
    ''' </summary>
    Public Shared Function FnGetBaumartName(ByVal shtIDBa As Int16, _
                                            ByVal Sprache As String) As String

        'Name zur Baumart ermitteln

        Dim strSQL As String
        Dim strBaName As String = String.Empty
        Dim readBAName As OleDbDataReader
        Dim cmdBAName As New OleDbCommand
        Dim paramIDBa As New OleDbParameter


        ' A column name cannot be passed as an OleDb parameter, so Sprache is spliced in as a
        ' bracketed identifier; doubling every "]" keeps the bracket from ending early, e.g.
        ' Sprache "De]x" becomes [De]]x]. A Sprache that names no column makes ExecuteReader raise
        ' an OleDbException rather than return an empty result.
        strSQL = "SELECT [" & Replace(Sprache, "]", "]]") & "] " & _
                 "FROM Def1BaZuordnung WHERE IDBa = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdBAName.Connection = clsGlobal.cnnDbHieb
        cmdBAName.CommandText = strSQL
        ' SmallInt matches the Int16 type of shtIDBa; the single ? is bound by position.
        paramIDBa = cmdBAName.Parameters.Add("@IDBa", OleDbType.SmallInt)
        paramIDBa.SourceColumn = "IDBa"
        paramIDBa.Value = shtIDBa

        readBAName = cmdBAName.ExecuteReader

        If readBAName.HasRows Then
            Do While readBAName.Read
                If Not readBAName.IsDBNull(0) Then
                    ' GetString requires the chosen language column to hold text.
                    strBaName = readBAName.GetString(0)
                End If
            Loop
        End If

        If Not readBAName.IsClosed Then readBAName.Close()
        If Not readBAName Is Nothing Then
            readBAName = Nothing
        End If
        If Not paramIDBa Is Nothing Then
            paramIDBa = Nothing
        End If
        ' The command is only dereferenced, not disposed; the shared connection stays open.
        If Not cmdBAName Is Nothing Then
            cmdBAName = Nothing
        End If

        Return strBaName

    End Function

    ''' <summary>
    ''' Runs one aggregate query over all of Def1TarifTabMGVStufe and writes six results into the
    ''' ByRef arguments. Each argument is only assigned when its column is non-null, so on an empty
    ''' table the caller's incoming values survive unchanged.
    ''' </summary>
    Public Shared Sub ReadMinMaxStufeMGV(ByRef StufeIDFirst As Int16, _
                                         ByRef MinStueckmassVon_EfmoR As Single, _
                                         ByRef MinStueckmassBis_EfmoR As Single, _
                                         ByRef StufeIDLast As Int16, _
                                         ByRef MaxStueckmassVon_EfmoR As Single, _
                                         ByRef MaxStueckmassBis_EfmoR As Single)

        'max. und min wert +dazugehörige Stufennummer ermitteln
        'StufeIDFirst = kleinste im FI vorkommende Stufe in Def1TarifTabMGVStufe
        'MinStueckmassVon_EfmoR = untere Stückmassengrenze der kleinsten FI-Stufe
        'MinStueckmassBis_EfmoR = obere Stückmassengrenze der kleinsten FI-Stufe
        'StufeIDLast = grösste im FI vorkommende Stufe in Def1TarifTabMGVStufe
        'MaxStueckmassVon_EfmoR = untere Stüm.grenze der grössten FI-Stufe
        'MaxStueckmassBis_EfmoR = obere Stüm.grenze der grössten FI-Stufe
        'wobei uns die obere Stüm.grenze Bis nicht interessiert, im Quellbestand werden weder Fwz noch Kopfholz Stm.klassenweise notiert!

        Dim strSQL As String
        Dim cmdMinMaxStufe = New OleDbCommand
        Dim readMinMaxStufe As OleDbDataReader

        ' First and Last are Access aggregates that return IDStufe from the first and last record
        ' in scan order, not the smallest and largest ID; Min and Max are computed column by
        ' column, so the two Min values need not come from one row. Example: rows (ID 2, Von 0.1,
        ' Bis 0.5) and (ID 1, Von 0.2, Bis 0.3) give Min Von 0.1 and Min Bis 0.3 from different
        ' rows, and StufeIDFirst 2 if ID 2 is scanned first.
        strSQL = "SELECT First(Def1TarifTabMGVStufe.IDStufe) AS ErsterWertvonStufe, " & _
                       "Min(Def1TarifTabMGVStufe.StueckmassVon_EfmoR) AS MinvonStueckmassVon_EfmoR, " & _
                       "Min(Def1TarifTabMGVStufe.StueckmassBis_EfmoR) AS MinvonStueckmassBis_EfmoR, " & _
                 "Last(Def1TarifTabMGVStufe.IDStufe) AS LetzterWertvonStufe, " & _
                       "Max(Def1TarifTabMGVStufe.StueckmassVon_EfmoR) AS MaxvonStueckmassVon_EfmoR, " & _
                       "Max(Def1TarifTabMGVStufe.StueckmassBis_EfmoR) AS MaxvonStueckmassBis_EfmoR " & _
                 "FROM Def1TarifTabMGVStufe;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdMinMaxStufe.Connection = clsGlobal.cnnDbHieb
        cmdMinMaxStufe.CommandText = strSQL
        readMinMaxStufe = cmdMinMaxStufe.ExecuteReader

        ' An aggregate query without GROUP BY always yields exactly one row, so HasRows is true
        ' even on an empty table; that case shows up as NULL in every column instead.
        If readMinMaxStufe.HasRows Then
            readMinMaxStufe.Read()
            ' Each IsDBNull check leaves its ByRef argument untouched on NULL; GetValue results
            ' are narrowed implicitly to Int16 or Single.
            If Not readMinMaxStufe.IsDBNull(0) Then StufeIDFirst = readMinMaxStufe.GetValue(0)
            If Not readMinMaxStufe.IsDBNull(1) Then MinStueckmassVon_EfmoR = readMinMaxStufe.GetValue(1)
            If Not readMinMaxStufe.IsDBNull(2) Then MinStueckmassBis_EfmoR = readMinMaxStufe.GetValue(2)
            If Not readMinMaxStufe.IsDBNull(3) Then StufeIDLast = readMinMaxStufe.GetValue(3)
            If Not readMinMaxStufe.IsDBNull(4) Then MaxStueckmassVon_EfmoR = readMinMaxStufe.GetValue(4)
            If Not readMinMaxStufe.IsDBNull(5) Then MaxStueckmassBis_EfmoR = readMinMaxStufe.GetValue(5)
        End If
        ' Closing the reader is required before the shared connection runs another command.
        If Not readMinMaxStufe.IsClosed Then readMinMaxStufe.Close()
        If Not readMinMaxStufe Is Nothing Then
            readMinMaxStufe = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Fetches the Von/Bis Stückmass bounds of one MGV stage by IDStufe. When the ID does not exist
    ''' or a bound is NULL, the matching ByRef argument keeps whatever the caller passed in, so only
    ''' a value preset by the caller can reveal a miss.
    ''' </summary>
    Public Shared Sub GetMGVStufengrenzenVonBis(ByVal StufeID As Int16, _
                                                ByRef StueckmassVon_EfmoR As Single, _
                                                ByRef StueckmassBis_EfmoR As Single)

        Dim strSQL As String
        Dim cmdStufengrenze As New OleDbCommand
        Dim readStufengrenze As OleDbDataReader
        Dim paramIDStufe As New OleDbParameter

        ' IDStufe is bound through the single positional ? below as SmallInt, matching the Int16
        ' argument.
        strSQL = "SELECT Def1TarifTabMGVStufe.StueckmassVon_EfmoR, " & _
                         "Def1TarifTabMGVStufe.StueckmassBis_EfmoR " & _
                 "FROM Def1TarifTabMGVStufe " & _
                 "WHERE Def1TarifTabMGVStufe.IDStufe= ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdStufengrenze.Connection = clsGlobal.cnnDbHieb
        cmdStufengrenze.CommandText = strSQL
        paramIDStufe = cmdStufengrenze.Parameters.Add("@IDStufe", OleDb.OleDbType.SmallInt)
        paramIDStufe.SourceColumn = "IDStufe"
        paramIDStufe.Value = StufeID

        readStufengrenze = cmdStufengrenze.ExecuteReader

        ' If IDStufe were not unique, only the first row in scan order would be used.
        If readStufengrenze.HasRows Then
            readStufengrenze.Read()
            If Not readStufengrenze.IsDBNull(0) Then StueckmassVon_EfmoR = readStufengrenze.GetValue(0)
            If Not readStufengrenze.IsDBNull(1) Then StueckmassBis_EfmoR = readStufengrenze.GetValue(1)
        End If

        If Not readStufengrenze.IsClosed Then readStufengrenze.Close()
        If Not readStufengrenze Is Nothing Then
            readStufengrenze = Nothing
        End If

        ' The parameter and command are only dereferenced; the shared connection remains open.
        If Not paramIDStufe Is Nothing Then paramIDStufe = Nothing

    End Sub
    ''' <summary>
    ''' Same lookup as GetMGVStufengrenzenVonBis but reading Def1TarifTabWINDStufe; a missing ID or
    ''' NULL bound leaves the ByRef arguments unchanged in the same way.
    ''' </summary>
    Public Shared Sub GetWINDStufengrenzenVonBis(ByVal StufeID As Int16, _
                                             ByRef StueckmassVon_EfmoR As Single, _
                                             ByRef StueckmassBis_EfmoR As Single)

        Dim strSQL As String
        Dim cmdStufengrenze As New OleDbCommand
        Dim readStufengrenze As OleDbDataReader
        Dim paramIDStufe As New OleDbParameter

        strSQL = "SELECT Def1TarifTabWINDStufe.StueckmassVon_EfmoR, " & _
                         "Def1TarifTabWINDStufe.StueckmassBis_EfmoR " & _
                 "FROM Def1TarifTabWINDStufe " & _
                 "WHERE Def1TarifTabWINDStufe.IDStufe = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdStufengrenze.Connection = clsGlobal.cnnDbHieb
        cmdStufengrenze.CommandText = strSQL
        paramIDStufe = cmdStufengrenze.Parameters.Add("@IDStufe", OleDb.OleDbType.SmallInt)
        paramIDStufe.SourceColumn = "IDStufe"
        paramIDStufe.Value = StufeID

        readStufengrenze = cmdStufengrenze.ExecuteReader

        ' Reads only the first matching row; with no match both ByRef arguments keep their
        ' incoming values.
        If readStufengrenze.HasRows Then
            readStufengrenze.Read()
            If Not readStufengrenze.IsDBNull(0) Then StueckmassVon_EfmoR = readStufengrenze.GetValue(0)
            If Not readStufengrenze.IsDBNull(1) Then StueckmassBis_EfmoR = readStufengrenze.GetValue(1)
        End If

        If Not readStufengrenze.IsClosed Then readStufengrenze.Close()
        If Not readStufengrenze Is Nothing Then
            readStufengrenze = Nothing
        End If

        If Not paramIDStufe Is Nothing Then paramIDStufe = Nothing

    End Sub


    ''' <summary>
    ''' Reads one per-stage value from Def1TarifTabWV for the row matching NbLb, TarifNr and
    ''' ArbMSNr. StufeID chooses which column is read; the result is 0 when no row matches or the
    ''' cell is NULL, and an ApplicationException is thrown when StufeID has no column mapping.
    ''' </summary>
    Public Shared Function GetZuschlagWV(ByVal NbLbID As Int16, _
                                        ByVal TarifNr As Int16, _
                                        ByVal ArbMSNr As Int16, _
                                        ByVal StufeID As Int16) As Single

        Dim strSQL As String
        Dim strStufeName As String = String.Empty
        Dim shtIndex1 As Int16

        Dim cmdWVFaktor As New OleDbCommand
        Dim dareadWVFaktor As OleDbDataReader
        Dim paramNbLb As New OleDbParameter

        Dim sinFaktorWV As Single

        'Faktor ermitteln

        'Name der Stufe
        shtIndex1 = StufeID

        ' StufeID 1 and 2 map to Stufe_01 and Stufe_02, 3..11 to the Roman-numbered columns
        ' Stufe_I..Stufe_IX, so StufeID 5 reads Stufe_III. Any other value, including the -1 that
        ' GetWVStufeID returns on a miss, leaves strStufeName empty.
        Select Case shtIndex1
            Case 1 : strStufeName = "Stufe_01"
            Case 2 : strStufeName = "Stufe_02"
            Case 3 : strStufeName = "Stufe_I"
            Case 4 : strStufeName = "Stufe_II"
            Case 5 : strStufeName = "Stufe_III"
            Case 6 : strStufeName = "Stufe_IV"
            Case 7 : strStufeName = "Stufe_V"
            Case 8 : strStufeName = "Stufe_VI"
            Case 9 : strStufeName = "Stufe_VII"
            Case 10 : strStufeName = "Stufe_VIII"
            Case 11 : strStufeName = "Stufe_IX"
        End Select

        ' The column name comes only from the fixed Case list above, never from caller text, so
        ' concatenating it cannot inject anything; the filter values still go through parameters.
        If Not String.IsNullOrEmpty(strStufeName) Then
            strSQL = "SELECT " & strStufeName & " " & _
                     "FROM Def1TarifTabWV " & _
                     " WHERE NbLb = ? " & _
                     " AND TarifNr = ? " & _
                     " AND ArbMSNr = ? ;"

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
                clsGlobal.cnnDbHieb.Open()
            End If
            cmdWVFaktor.Connection = clsGlobal.cnnDbHieb
            cmdWVFaktor.CommandText = strSQL

            ' The parameters are added in the order of the ? placeholders, NbLb, TarifNr, ArbMSNr;
            ' OleDb binds by position, so reordering these Add calls would silently compare
            ' against the wrong columns. paramNbLb is merely reused as a handle for each new
            ' parameter.
            paramNbLb = cmdWVFaktor.Parameters.Add("@NbLb", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "NbLb"
            paramNbLb.Value = NbLbID
            paramNbLb = cmdWVFaktor.Parameters.Add("@TarifNr", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "TarifNr"
            paramNbLb.Value = TarifNr
            paramNbLb = cmdWVFaktor.Parameters.Add("@ArbMSNr", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "ArbMSNr"
            paramNbLb.Value = ArbMSNr

            dareadWVFaktor = cmdWVFaktor.ExecuteReader
            ' Only the first matching row is used; further rows with the same key triple are
            ' ignored.
            If dareadWVFaktor.HasRows Then
                dareadWVFaktor.Read()
                If Not dareadWVFaktor.IsDBNull(0) Then
                    ' GetValue is narrowed implicitly to Single; a text value that cannot be
                    ' parsed as a number would throw InvalidCastException.
                    sinFaktorWV = dareadWVFaktor.GetValue(0)
                End If
            End If
        Else
            ' Thrown before the connection is touched or a reader created, so the cleanup lines
            ' below are skipped on this path.
            Throw New ApplicationException(" Stufenname (Spaltenname Tabelle " & _
                                            "Def1TarifTabWV) konnte nicht ermittelt werden")
        End If

        ' Reached only after the query ran, so dareadWVFaktor holds a reader here.
        If Not dareadWVFaktor.IsClosed Then dareadWVFaktor.Close()
        If Not dareadWVFaktor Is Nothing Then dareadWVFaktor = Nothing
        If Not paramNbLb Is Nothing Then paramNbLb = Nothing
        If Not cmdWVFaktor Is Nothing Then cmdWVFaktor = Nothing

        Return sinFaktorWV

    End Function
    ''' <summary>
    ''' Like GetZuschlagWV but reads Def1TarifTabWIND, whose stage columns are named
    ''' Stufe01..Stufe16 for StufeID 1..16. Returns 0 on no row or NULL and throws
    ''' ApplicationException for any other StufeID, including -1.
    ''' </summary>
    Public Shared Function GetGrundzeitWIND(ByVal NbLbID As Int16, _
                                            ByVal TarifNr As Int16, _
                                            ByVal ArbMSNr As Int16, _
                                            ByVal StufeID As Int16) As Single
        Dim sngGrundzeitFi(25 - 1) As Single
        Dim strSQL As String
        Dim strStufeName As String = String.Empty
        Dim shtIndex1 As Int16

        Dim cmdWVFaktor As New OleDbCommand
        Dim dareadWVFaktor As OleDbDataReader
        Dim paramNbLb As New OleDbParameter
        Dim sinFaktorWV As Single

        'Name der Stufe
        shtIndex1 = StufeID

        ' Zero-padded names without an underscore: StufeID 12 reads column Stufe12, StufeID 3
        ' reads Stufe03.
        Select Case shtIndex1
            Case 1 : strStufeName = "Stufe01"
            Case 2 : strStufeName = "Stufe02"
            Case 3 : strStufeName = "Stufe03"
            Case 4 : strStufeName = "Stufe04"
            Case 5 : strStufeName = "Stufe05"
            Case 6 : strStufeName = "Stufe06"
            Case 7 : strStufeName = "Stufe07"
            Case 8 : strStufeName = "Stufe08"
            Case 9 : strStufeName = "Stufe09"
            Case 10 : strStufeName = "Stufe10"
            Case 11 : strStufeName = "Stufe11"
            Case 12 : strStufeName = "Stufe12"
            Case 13 : strStufeName = "Stufe13"
            Case 14 : strStufeName = "Stufe14"
            Case 15 : strStufeName = "Stufe15"
            Case 16 : strStufeName = "Stufe16"
        End Select

        If Not String.IsNullOrEmpty(strStufeName) Then
            strSQL = "SELECT " & strStufeName & " " & _
                     "FROM Def1TarifTabWIND " & _
                     "WHERE NbLb = ? " & _
                     " AND TarifNr = ? " & _
                     " AND ArbMSNr = ? ;"

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
                clsGlobal.cnnDbHieb.Open()
            End If
            cmdWVFaktor.Connection = clsGlobal.cnnDbHieb
            cmdWVFaktor.CommandText = strSQL

            ' Parameters must follow the ? order NbLb, TarifNr, ArbMSNr, because OleDb binds by
            ' position, not by name.
            paramNbLb = cmdWVFaktor.Parameters.Add("@NbLb", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "NbLb"
            paramNbLb.Value = NbLbID
            paramNbLb = cmdWVFaktor.Parameters.Add("@TarifNr", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "TarifNr"
            paramNbLb.Value = TarifNr
            paramNbLb = cmdWVFaktor.Parameters.Add("@ArbMSNr", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "ArbMSNr"
            paramNbLb.Value = ArbMSNr

            dareadWVFaktor = cmdWVFaktor.ExecuteReader
            ' Only the first row is used; no row or a NULL cell leaves the result at 0.
            If dareadWVFaktor.HasRows Then
                dareadWVFaktor.Read()
                If Not dareadWVFaktor.IsDBNull(0) Then
                    sinFaktorWV = dareadWVFaktor.GetValue(0)
                End If
            End If
        Else
            ' Thrown for any StufeID outside 1..16 before any query runs.
            Throw New ApplicationException(" Stufenname (Spaltenname Tabelle " & _
                                            "Def1TarifTabWIND) konnte nicht ermittelt werden")
        End If

        If Not dareadWVFaktor.IsClosed Then dareadWVFaktor.Close()
        If Not dareadWVFaktor Is Nothing Then dareadWVFaktor = Nothing
        If Not paramNbLb Is Nothing Then paramNbLb = Nothing
        If Not cmdWVFaktor Is Nothing Then cmdWVFaktor = Nothing

        Return sinFaktorWV

    End Function


    ''' <summary>
    ''' Variant of GetZuschlagWV that additionally filters Def1TarifTabWV by the Ba column, using
    ''' the same 1..11 stage-to-column mapping, the same 0 result on no row or NULL, and the same
    ''' exception for an unmapped StufeID.
    ''' </summary>
    Public Shared Function GetZuschlagWVmitBA(ByVal NbLbID As Int16, _
                                               ByVal TarifNr As Int16, _
                                               ByVal ArbMSNr As Int16, _
                                               ByVal BaumartID As Int16, _
                                               ByVal StufeID As Int16) As Single

        Dim sngGrundzeitFi(25 - 1) As Single
        Dim strSQL As String
        Dim strStufeName As String = String.Empty
        Dim shtIndex1 As Int16

        Dim cmdWVFaktor As New OleDbCommand
        Dim dareadWVFaktor As OleDbDataReader
        Dim paramNbLb As New OleDbParameter

        Dim sinFaktorWV As Single

        'Faktor ermitteln

        'Name der Stufe
        shtIndex1 = StufeID

        ' Same mapping as in GetZuschlagWV, e.g. StufeID 11 reads Stufe_IX; both lists must stay
        ' in step because they address the same table.
        Select Case shtIndex1
            Case 1 : strStufeName = "Stufe_01"
            Case 2 : strStufeName = "Stufe_02"
            Case 3 : strStufeName = "Stufe_I"
            Case 4 : strStufeName = "Stufe_II"
            Case 5 : strStufeName = "Stufe_III"
            Case 6 : strStufeName = "Stufe_IV"
            Case 7 : strStufeName = "Stufe_V"
            Case 8 : strStufeName = "Stufe_VI"
            Case 9 : strStufeName = "Stufe_VII"
            Case 10 : strStufeName = "Stufe_VIII"
            Case 11 : strStufeName = "Stufe_IX"
        End Select

        If Not String.IsNullOrEmpty(strStufeName) Then
            ' Four positional placeholders: NbLb, Ba, TarifNr, ArbMSNr; the Add calls below follow
            ' exactly this order.
            strSQL = "SELECT " & strStufeName & " " & _
                     "FROM Def1TarifTabWV " & _
                     " WHERE NbLb = ? " & _
                     " AND Ba = ? " & _
                     " AND TarifNr = ? " & _
                     " AND ArbMSNr = ? ;"

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
                clsGlobal.cnnDbHieb.Open()
            End If
            cmdWVFaktor.Connection = clsGlobal.cnnDbHieb
            cmdWVFaktor.CommandText = strSQL

            paramNbLb = cmdWVFaktor.Parameters.Add("@NbLb", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "NbLb"
            paramNbLb.Value = NbLbID
            ' Ba is bound second, between NbLb and TarifNr, matching its position in the WHERE
            ' clause.
            paramNbLb = cmdWVFaktor.Parameters.Add("@Ba", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "Ba"
            paramNbLb.Value = BaumartID
            paramNbLb = cmdWVFaktor.Parameters.Add("@TarifNr", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "TarifNr"
            paramNbLb.Value = TarifNr
            paramNbLb = cmdWVFaktor.Parameters.Add("@ArbMSNr", OleDbType.SmallInt)
            paramNbLb.SourceColumn = "ArbMSNr"
            paramNbLb.Value = ArbMSNr

            dareadWVFaktor = cmdWVFaktor.ExecuteReader
            ' A BaumartID with no row for this key combination yields 0, the same as a NULL cell.
            If dareadWVFaktor.HasRows Then
                dareadWVFaktor.Read()
                If Not dareadWVFaktor.IsDBNull(0) Then
                    sinFaktorWV = dareadWVFaktor.GetValue(0)
                End If
            End If
        Else
            Throw New ApplicationException(" Stufenname (Spaltenname Tabelle " & _
                                            "Def1TarifTabWV) konnte nicht ermittelt werden")
        End If

        If Not dareadWVFaktor.IsClosed Then dareadWVFaktor.Close()
        If Not dareadWVFaktor Is Nothing Then dareadWVFaktor = Nothing
        If Not paramNbLb Is Nothing Then paramNbLb = Nothing
        If Not cmdWVFaktor Is Nothing Then cmdWVFaktor = Nothing

        Return sinFaktorWV

    End Function

    ''' <summary>
    ''' Same one-row aggregate as ReadMinMaxStufeMGV, over Def1TarifTabWVStufe; NULL results on an
    ''' empty table leave every ByRef argument unchanged.
    ''' </summary>
    Public Shared Sub ReadMinMaxStufeWV(ByRef StufeIDFirst As Int16, _
                                         ByRef MinStueckmassVon_EfmoR As Single, _
                                         ByRef MinStueckmassBis_EfmoR As Single, _
                                         ByRef StufeIDLast As Int16, _
                                         ByRef MaxStueckmassVon_EfmoR As Single, _
                                         ByRef MaxStueckmassBis_EfmoR As Single)

        'max. und min wert +dazugehörige Stufennummer ermitteln
        'StufeIDFirst = kleinste im FI vorkommende Stufe in Def1TarifTabWVStufe
        'MinStueckmassVon_EfmoR = untere Stückmassengrenze der kleinsten FI-Stufe
        'MinStueckmassBis_EfmoR = obere Stückmassengrenze der kleinsten FI-Stufe
        'StufeIDLast = grösste im FI vorkommende Stufe in Def1TarifTabWVStufe
        'MaxStueckmassVon_EfmoR = untere Stüm.grenze der grössten FI-Stufe
        'MaxStueckmassBis_EfmoR = obere Stüm.grenze der grössten FI-Stufe
        'wobei uns die obere Stüm.grenze Bis nicht interessiert, im Quellbestand werden weder Fwz noch Kopfholz Stm.klassenweise notiert!

        Dim strSQL As String
        Dim cmdMinMaxStufe = New OleDbCommand
        Dim readMinMaxStufe As OleDbDataReader

        ' First and Last depend on record order, while Min and Max are computed per column,
        ' exactly as in the MGV variant.
        strSQL = "SELECT First(Def1TarifTabWVStufe.IDStufe) AS ErsterWertvonStufe, " & _
                       "Min(Def1TarifTabWVStufe.StueckmassVon_EfmoR) AS MinvonStueckmassVon_EfmoR, " & _
                       "Min(Def1TarifTabWVStufe.StueckmassBis_EfmoR) AS MinvonStueckmassBis_EfmoR, " & _
                 "Last(Def1TarifTabWVStufe.IDStufe) AS LetzterWertvonStufe, " & _
                       "Max(Def1TarifTabWVStufe.StueckmassVon_EfmoR) AS MaxvonStueckmassVon_EfmoR, " & _
                       "Max(Def1TarifTabWVStufe.StueckmassBis_EfmoR) AS MaxvonStueckmassBis_EfmoR " & _
                 "FROM Def1TarifTabWVStufe;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdMinMaxStufe.Connection = clsGlobal.cnnDbHieb
        cmdMinMaxStufe.CommandText = strSQL
        readMinMaxStufe = cmdMinMaxStufe.ExecuteReader

        ' Always true for this ungrouped aggregate; emptiness appears as NULLs, handled by the
        ' checks below.
        If readMinMaxStufe.HasRows Then
            readMinMaxStufe.Read()
            If Not readMinMaxStufe.IsDBNull(0) Then StufeIDFirst = readMinMaxStufe.GetValue(0)
            If Not readMinMaxStufe.IsDBNull(1) Then MinStueckmassVon_EfmoR = readMinMaxStufe.GetValue(1)
            If Not readMinMaxStufe.IsDBNull(2) Then MinStueckmassBis_EfmoR = readMinMaxStufe.GetValue(2)
            If Not readMinMaxStufe.IsDBNull(3) Then StufeIDLast = readMinMaxStufe.GetValue(3)
            If Not readMinMaxStufe.IsDBNull(4) Then MaxStueckmassVon_EfmoR = readMinMaxStufe.GetValue(4)
            If Not readMinMaxStufe.IsDBNull(5) Then MaxStueckmassBis_EfmoR = readMinMaxStufe.GetValue(5)
        End If
        If Not readMinMaxStufe.IsClosed Then readMinMaxStufe.Close()
        If Not readMinMaxStufe Is Nothing Then
            readMinMaxStufe = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Same aggregate again, over Def1TarifTabWINDStufe, with the same NULL handling for an empty
    ''' table.
    ''' </summary>
    Public Shared Sub ReadMinMaxStufeWIND(ByRef StufeIDFirst As Int16, _
                                             ByRef MinStueckmassVon_EfmoR As Single, _
                                             ByRef MinStueckmassBis_EfmoR As Single, _
                                             ByRef StufeIDLast As Int16, _
                                             ByRef MaxStueckmassVon_EfmoR As Single, _
                                             ByRef MaxStueckmassBis_EfmoR As Single)

        'max. und min wert +dazugehörige Stufennummer ermitteln
        'StufeIDFirst = kleinste im FI vorkommende Stufe in Def1TarifTabWINDStufe
        'MinStueckmassVon_EfmoR = untere Stückmassengrenze der kleinsten FI-Stufe
        'MinStueckmassBis_EfmoR = obere Stückmassengrenze der kleinsten FI-Stufe
        'StufeIDLast = grösste im FI vorkommende Stufe in Def1TarifTabWINDStufe
        'MaxStueckmassVon_EfmoR = untere Stüm.grenze der grössten FI-Stufe
        'MaxStueckmassBis_EfmoR = obere Stüm.grenze der grössten FI-Stufe
        'wobei uns die obere Stüm.grenze Bis nicht interessiert, im Quellbestand werden weder Fwz noch Kopfholz Stm.klassenweise notiert!

        Dim strSQL As String
        Dim cmdMinMaxStufe = New OleDbCommand
        Dim readMinMaxStufe As OleDbDataReader

        ' First and Last return IDStufe by scan order; Min and Max may come from different rows.
        strSQL = "SELECT First(Def1TarifTabWINDStufe.IDStufe) AS ErsterWertvonStufe, " & _
                       "Min(Def1TarifTabWINDStufe.StueckmassVon_EfmoR) AS MinvonStueckmassVon_EfmoR, " & _
                       "Min(Def1TarifTabWINDStufe.StueckmassBis_EfmoR) AS MinvonStueckmassBis_EfmoR, " & _
                       "Last(Def1TarifTabWINDStufe.IDStufe) AS LetzterWertvonStufe, " & _
                       "Max(Def1TarifTabWINDStufe.StueckmassVon_EfmoR) AS MaxvonStueckmassVon_EfmoR, " & _
                       "Max(Def1TarifTabWINDStufe.StueckmassBis_EfmoR) AS MaxvonStueckmassBis_EfmoR " & _
                       "FROM Def1TarifTabWINDStufe;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdMinMaxStufe.Connection = clsGlobal.cnnDbHieb
        cmdMinMaxStufe.CommandText = strSQL
        readMinMaxStufe = cmdMinMaxStufe.ExecuteReader

        ' One row is always returned; the IsDBNull checks protect the ByRef arguments on an empty
        ' table.
        If readMinMaxStufe.HasRows Then
            readMinMaxStufe.Read()
            If Not readMinMaxStufe.IsDBNull(0) Then StufeIDFirst = readMinMaxStufe.GetValue(0)
            If Not readMinMaxStufe.IsDBNull(1) Then MinStueckmassVon_EfmoR = readMinMaxStufe.GetValue(1)
            If Not readMinMaxStufe.IsDBNull(2) Then MinStueckmassBis_EfmoR = readMinMaxStufe.GetValue(2)
            If Not readMinMaxStufe.IsDBNull(3) Then StufeIDLast = readMinMaxStufe.GetValue(3)
            If Not readMinMaxStufe.IsDBNull(4) Then MaxStueckmassVon_EfmoR = readMinMaxStufe.GetValue(4)
            If Not readMinMaxStufe.IsDBNull(5) Then MaxStueckmassBis_EfmoR = readMinMaxStufe.GetValue(5)
        End If
        If Not readMinMaxStufe.IsClosed Then readMinMaxStufe.Close()
        If Not readMinMaxStufe Is Nothing Then
            readMinMaxStufe = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Ermittelt zu einem Stückmass (in Efm, runden auf 2 Kommastellen) die ID der darin
    ''' liegenden MGV-Stufe
    ''' </summary>
    Public Shared Function GetMGVStufeID(ByVal shtStm As Single) As Int16

        Dim strSQL As String
        ' -1 means no stage was found; it stays -1 when no interval contains shtStm or IDStufe is
        ' NULL, and passing it on as StufeID makes the column mapping in the WV and WIND functions
        ' throw.
        Dim shtStufenID As Int16 = -1
        Dim ReadMGVstufeID As OleDbDataReader
        Dim cmdMGVstufeID As New OleDbCommand
        Dim paramstm As New OleDbParameter

        ' Stages are half-open intervals Von <= shtStm < Bis. With stages [0.10, 0.20) and [0.20,
        ' 0.30), shtStm 0.20 fails the first because 0.20 > 0.20 is false and lands in the second;
        ' a value at or above the largest Bis matches nothing.
        strSQL = "SELECT Def1TarifTabMGVStufe.IDStufe " & _
                 "FROM Def1TarifTabMGVStufe " & _
                 " WHERE (((Def1TarifTabMGVStufe.StueckmassVon_EfmoR) <= ? )" & _
                   "  AND ((Def1TarifTabMGVStufe.StueckmassBis_EfmoR) > ? )); "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdMGVstufeID.Connection = clsGlobal.cnnDbHieb
        cmdMGVstufeID.CommandText = strSQL
        ' Both placeholders receive the same shtStm because OleDb ? markers are positional and one
        ' parameter cannot fill two of them; the parameter names are labels only.
        paramstm = cmdMGVstufeID.Parameters.Add("@StueckmassVon_EfmoR", OleDbType.Single)
        paramstm.SourceColumn = "StueckmassVon_EfmoR"
        paramstm.Value = shtStm
        paramstm = cmdMGVstufeID.Parameters.Add("@StueckmassBis_EfmoR", OleDbType.Single)
        paramstm.SourceColumn = "StueckmassBis_EfmoR"
        paramstm.Value = shtStm

        ReadMGVstufeID = cmdMGVstufeID.ExecuteReader

        ' If intervals overlap, only the first matching row in scan order is returned.
        If ReadMGVstufeID.HasRows Then
            ReadMGVstufeID.Read()
            If Not ReadMGVstufeID.IsDBNull(0) Then
                shtStufenID = ReadMGVstufeID.GetValue(0)
            End If
        End If

        If Not ReadMGVstufeID.IsClosed Then ReadMGVstufeID.Close()
        If Not ReadMGVstufeID Is Nothing Then
            ReadMGVstufeID = Nothing
        End If

        If Not cmdMGVstufeID Is Nothing Then cmdMGVstufeID = Nothing

        Return shtStufenID

    End Function

    ''' <summary>
    ''' Ermittelt zu einem Stückmass (in Efm, runden auf 2 Kommastellen) die ID der darin
    ''' liegenden WV-Stufe
    ''' </summary>
    Public Shared Function GetWVStufeID(ByVal shtStm As Single) As Int16

        Dim strSQL As String
        ' -1 means no WV stage contains shtStm; GetZuschlagWV and GetZuschlagWVmitBA throw
        ' ApplicationException if given it as StufeID.
        Dim shtStufenID As Int16 = -1
        Dim ReadWVstufeID As OleDbDataReader
        Dim cmdWVstufeID As New OleDbCommand
        Dim paramstm As New OleDbParameter

        ' Same half-open test Von <= shtStm < Bis as GetMGVStufeID, applied to
        ' Def1TarifTabWVStufe.
        strSQL = "SELECT Def1TarifTabWVStufe.IDStufe " & _
                 "FROM Def1TarifTabWVStufe " & _
                 " WHERE (((Def1TarifTabWVStufe.StueckmassVon_EfmoR) <= ? )" & _
                   "  AND ((Def1TarifTabWVStufe.StueckmassBis_EfmoR) > ? )); "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdWVstufeID.Connection = clsGlobal.cnnDbHieb
        cmdWVstufeID.CommandText = strSQL
        ' The same value is bound twice, once per positional ?.
        paramstm = cmdWVstufeID.Parameters.Add("@StueckmassVon_EfmoR", OleDbType.Single)
        paramstm.SourceColumn = "StueckmassVon_EfmoR"
        paramstm.Value = shtStm
        paramstm = cmdWVstufeID.Parameters.Add("@StueckmassBis_EfmoR", OleDbType.Single)
        paramstm.SourceColumn = "StueckmassBis_EfmoR"
        paramstm.Value = shtStm

        ReadWVstufeID = cmdWVstufeID.ExecuteReader

        ' With overlapping WV intervals the first matching row in scan order decides.
        If ReadWVstufeID.HasRows Then
            ReadWVstufeID.Read()
            If Not ReadWVstufeID.IsDBNull(0) Then
                shtStufenID = ReadWVstufeID.GetValue(0)
            End If
        End If

        If Not ReadWVstufeID.IsClosed Then ReadWVstufeID.Close()
        If Not ReadWVstufeID Is Nothing Then
            ReadWVstufeID = Nothing
        End If

        If Not cmdWVstufeID Is Nothing Then cmdWVstufeID = Nothing

        Return shtStufenID

    End Function

    ''' <summary>
    ''' Ermittelt zu einem Stückmass (in Efm, runden auf 2 Kommastellen) die ID der darin
    ''' liegenden Wind-Stufe
    ''' </summary>
    Public Shared Function GetWINDStufeID(ByVal shtStm As Single) As Int16

        Dim strSQL As String
        ' -1 means no WIND stage contains shtStm; GetGrundzeitWIND throws ApplicationException if
        ' given it as StufeID.
        Dim shtStufenID As Int16 = -1
        Dim ReadWINDstufeID As OleDbDataReader
        Dim cmdWINDstufeID As New OleDbCommand
        Dim paramstm As New OleDbParameter

        ' Same half-open interval test as the MGV and WV lookups, applied to
        ' Def1TarifTabWINDStufe.
        strSQL = "SELECT Def1TarifTabWINDStufe.IDStufe " & _
                 "FROM Def1TarifTabWINDStufe " & _
                 " WHERE (((Def1TarifTabWINDStufe.StueckmassVon_EfmoR) <= ? )" & _
                   "  AND ((Def1TarifTabWINDStufe.StueckmassBis_EfmoR) > ? )); "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdWINDstufeID.Connection = clsGlobal.cnnDbHieb
        cmdWINDstufeID.CommandText = strSQL
        ' The same value is bound twice, once per positional ?.
        paramstm = cmdWINDstufeID.Parameters.Add("@StueckmassVon_EfmoR", OleDbType.Single)
        paramstm.SourceColumn = "StueckmassVon_EfmoR"
        paramstm.Value = shtStm
        paramstm = cmdWINDstufeID.Parameters.Add("@StueckmassBis_EfmoR", OleDbType.Single)
        paramstm.SourceColumn = "StueckmassBis_EfmoR"
        paramstm.Value = shtStm

        ReadWINDstufeID = cmdWINDstufeID.ExecuteReader

        ' Only the first matching row is read; no match keeps the -1 default.
        If ReadWINDstufeID.HasRows Then
            ReadWINDstufeID.Read()
            If Not ReadWINDstufeID.IsDBNull(0) Then
                shtStufenID = ReadWINDstufeID.GetValue(0)
            End If
        End If

        If Not ReadWINDstufeID.IsClosed Then ReadWINDstufeID.Close()
        If Not ReadWINDstufeID Is Nothing Then
            ReadWINDstufeID = Nothing
        End If

        If Not cmdWINDstufeID Is Nothing Then cmdWINDstufeID = Nothing

        Return shtStufenID

    End Function

End Class
