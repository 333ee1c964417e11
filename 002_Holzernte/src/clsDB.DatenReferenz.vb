' Reads reference values and per-harvest data through the two shared OLE DB connections in
' clsGlobal: cnnDbWork for the piece and model-tree tables, and cnnDbHieb for definitions, prices,
' conversion factors and the harvest header. Results go back as return values, ByRef outputs,
' caller-owned ArrayLists, an array or a Hashtable. Every method opens its connection only when it
' is closed and closes its reader before it returns, but leaves the connection open for the next
' caller. FnGetUmrechFaktor first tries a direct lookup, then an inverted one, then a chain built
' on a recursive call to itself. InsertM6BaumSortenDaten groups joined piece rows into per-tree
' structures, finishes each through M6BaumInListe, and hands the list to InsertM6Modellbaum.
Imports System.Data.OleDb

Partial Public Class clsDB

#Region "   - Daten Referenz"
    ''' <summary>
    ''' Sums both piece volume columns over one tree's M4Sortenstueck rows with HksSorteID 4 and
    ''' DmmR no larger than the given diameter, and writes them to the ByRef outputs. SUM without
    ''' GROUP BY returns one row. When no piece matches, both sums are NULL, so the outputs keep
    ''' whatever values the caller passed in rather than being reset to 0.
    ''' </summary>
    Public Shared Sub GetEnergieholzVolumen(ByVal Key As Holzernte.clsGlobal.stcKeyKollektiv, ByVal intBaumNr As Integer, ByVal sngHackerDMax_cmmR As Single, _
                                            ByRef VolumenEH_EfmoR As Single, ByRef VolumenEH_EfmmR As Single)
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand
        Dim prmMdb As New OleDbParameter
        Dim strSQL As String

        ' A zero or negative maximum is replaced by 999 before it reaches the DmmR <= ? filter, so
        ' a missing limit does not exclude every piece with a positive diameter.
        If sngHackerDMax_cmmR <= 0 Then sngHackerDMax_cmmR = 999

        ' Column 0 is the EfmmR sum and column 1 the EfmoR sum; the reader indexes further down
        ' depend on this order.
        strSQL = "SELECT SUM(Vol_EfmmR) as VolumenEH_EfmmR, SUM(Vol_EfmoR) as VolumenEH_EfmoR " & _
                 "FROM M4Sortenstueck " & _
                 "WHERE (IDHieb = ? ) AND (IDKollektiv = ? ) AND (IDBa = ? ) AND (BaumNr = ? ) AND (DmmR <= ? ) AND (HksSorteID = 4)"

        ' The connection is shared and is opened lazily. It is deliberately not closed here, so
        ' later calls reuse it.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        With cmdMdb
            .Connection = clsGlobal.cnnDbWork
            .CommandText = strSQL

            ' OleDb binds parameters by position, not by name. The Add calls must follow the ?
            ' order in the SQL exactly: IDHieb, IDKollektiv, IDBa, BaumNr, DmmR. SourceColumn
            ' matters only for data adapters; the query uses just Value.
            prmMdb = .Parameters.Add("@IDHieb", OleDbType.Integer)
            prmMdb.SourceColumn = "IDHieb"
            prmMdb.Value = Key.IdHieb

            prmMdb = .Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDKollektiv"
            prmMdb.Value = Key.IdKollektiv

            prmMdb = .Parameters.Add("@IDBa", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDBa"
            prmMdb.Value = Key.IdBa

            prmMdb = .Parameters.Add("@BaumNr", OleDbType.SmallInt)
            prmMdb.SourceColumn = "BaumNr"
            prmMdb.Value = intBaumNr

            prmMdb = .Parameters.Add("@DmmR", OleDbType.Single)
            prmMdb.SourceColumn = "DmmR"
            prmMdb.Value = sngHackerDMax_cmmR

            'Verbindung aufbauen und DataReader füllen.
            dtrMdb = cmdMdb.ExecuteReader()
            If dtrMdb.HasRows = True Then
                ' The aggregate yields a single row, so this loop body runs once.
                Do While dtrMdb.Read
                    ' The sum is read as Double and narrowed into the Single ByRef output on
                    ' assignment.
                    If dtrMdb.IsDBNull(0) = False Then VolumenEH_EfmmR = dtrMdb.GetDouble(0)
                    If dtrMdb.IsDBNull(1) = False Then VolumenEH_EfmoR = dtrMdb.GetDouble(1)
                Loop
            End If

        End With
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        ' The reader was closed just above, which frees the shared connection for the next
        ' command. The Nothing assignments only drop local references.
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not prmMdb Is Nothing Then prmMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub

    ''' <summary>
    ''' Returns the total Vol_EfmmR over all pieces of one tree, with no sort or diameter filter. A
    ''' tree without pieces gives a NULL sum, so 0 is returned.
    ''' </summary>
    Public Shared Function FnGetVolumenBaumAusStuecke(ByVal Key As Holzernte.clsGlobal.stcKeyKollektiv, ByVal intBaumNr As Integer) As Single
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand()
        Dim prmMdb As New OleDbParameter()
        Dim strSQL As String
        Dim fltVolumenEH As Single

        fltVolumenEH = 0.0

        strSQL = "SELECT SUM(Vol_EfmmR) as VolumenEH " & _
                  "FROM M4Sortenstueck " & _
                  "WHERE (IDHieb = ? ) AND (IDKollektiv = ? ) AND (IDBa = ? ) AND (BaumNr = ? )"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        With cmdMdb
            .Connection = clsGlobal.cnnDbWork
            .CommandText = strSQL

            ' Positional binding again: the four values must stay in the same order as the ?
            ' markers in the WHERE clause.
            prmMdb = .Parameters.Add("@IDHieb", OleDbType.Integer)
            prmMdb.SourceColumn = "IDHieb"
            prmMdb.Value = Key.IdHieb

            prmMdb = .Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDKollektiv"
            prmMdb.Value = Key.IdKollektiv

            prmMdb = .Parameters.Add("@IDBa", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDBa"
            prmMdb.Value = Key.IdBa

            prmMdb = .Parameters.Add("@BaumNr", OleDbType.Integer)
            prmMdb.SourceColumn = "BaumNr"
            prmMdb.Value = intBaumNr

            'Verbindung aufbauen und DataReader füllen.
            dtrMdb = cmdMdb.ExecuteReader()

            'Datensatz vorhanden/nicht vorhanden
            If dtrMdb.HasRows = True Then
                Do While dtrMdb.Read
                    ' One aggregate row; a NULL sum leaves the 0 set above.
                    If dtrMdb.IsDBNull(0) = False Then fltVolumenEH = dtrMdb.GetDouble(0)
                Loop
            End If
        End With
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not prmMdb Is Nothing Then prmMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing

        Return fltVolumenEH

    End Function

    ''' <summary>
    ''' Returns the factor that converts unit shtIDEhMenge into unit shtIDzuEHMenge for a species
    ''' group. It tries three stages in turn: a direct row, a row stored in the opposite direction
    ''' (inverted), and then a computed chain for pairs involving unit ID 6. It returns 1.0 when no
    ''' stage produces a value. The water-content arguments are used only in that last stage.
    ''' </summary>
    Public Shared Function FnGetUmrechFaktor(ByVal shtIDEhMenge As Int16, ByVal shtIDzuEHMenge As Int16, ByVal shtIDBaGruppe As Int16, ByVal shtIDBaGewicht As Int16, ByVal WasserGehaltFrisch As Int16, ByVal WasserGehaltLutro As Int16) As Single
        'Diese Funktion liefert den Faktor (Unterschiedliche Einheiten) Zurück!!
        Dim fltUmrechFaktor As Single = 1.0
        Dim dtrMdb As OleDbDataReader
        Dim strSQL As String
        ' A row matches either the given IDBaGew or the generic value 0. When both kinds of row
        ' exist, the read loop keeps whichever row arrives last, and the query sets no order among
        ' them.
        strSQL = "SELECT Faktor FROM Def1UmrechnungEinheit WHERE IDEHMeng = ? AND IDzuEHMeng = ? AND IDBaGr = ? AND (IDBaGew = ? OR IDBaGew = 0 );"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmdMdb As New OleDbCommand()    'Definiert einen neuen Command
        Dim prmMdb As New OleDbParameter

        With cmdMdb
            .Connection = clsGlobal.cnnDbHieb   'Zuordnung der Verbindung für das Command Objekt
            .CommandText = strSQL   'hier wird die SQL Anweisung dem Command Objekt zugewiesen

            prmMdb = .Parameters.Add("@IDEHMeng", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDEHMeng"
            prmMdb.Value = shtIDEhMenge
            prmMdb = .Parameters.Add("@IDzuEHMeng", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDzuEHMeng"
            prmMdb.Value = shtIDzuEHMenge
            prmMdb = .Parameters.Add("@IDBaGr", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDBaGr"
            prmMdb.Value = shtIDBaGruppe
            prmMdb = .Parameters.Add("@IDBaGew", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDBaGew"
            prmMdb.Value = shtIDBaGewicht

            'Verbindung aufbauen und DataReader füllen.
            dtrMdb = cmdMdb.ExecuteReader()

            'Datensatz vorhanden/nicht vorhanden
            If dtrMdb.HasRows = True Then
                'Sind in dieser-, und nur dieser Reihenfolge abzurufen!
                'intFeld = 0 Faktor
                Do While dtrMdb.Read
                    ' GetFloat needs Faktor to be a Single column; a NULL Faktor keeps the default
                    ' 1.0.
                    If dtrMdb.IsDBNull(0) = False Then fltUmrechFaktor = dtrMdb.GetFloat(0) 'Faktor
                Loop
            Else
                '----------------------------------------------------------
                'War keine Direktumrechnung auffinden
                'versuchen die Umkehrfunktion aufzufinden
                '----------------------------------------------------------
                cmdMdb = Nothing
                ' Fresh command and parameter objects are created for the fallback query, so the
                ' parameter collection starts empty.
                prmMdb = Nothing
                cmdMdb = New OleDbCommand()    'Definiert einen neuen Command
                prmMdb = New OleDbParameter
                ' The first reader must be closed before another command runs on cnnDbHieb,
                ' because an OleDbConnection allows only one open reader at a time.
                dtrMdb.Close()
                ' The SQL text is the same as in the direct lookup. The reverse lookup comes only
                ' from swapping the first two parameter values below.
                strSQL = "SELECT Faktor FROM Def1UmrechnungEinheit WHERE IDEHMeng = ? AND IDzuEHMeng = ? AND IDBaGr = ? AND (IDBaGew = ? OR IDBaGew = 0 );"
                If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

                With cmdMdb
                    .Connection = clsGlobal.cnnDbHieb   'Zuordnung der Verbindung für das Command Objekt
                    .CommandText = strSQL   'hier wird die SQL Anweisung dem Command Objekt zugewiesen

                    prmMdb = .Parameters.Add("@IDEHMeng", OleDbType.SmallInt)
                    prmMdb.SourceColumn = "IDEHMeng"
                    ' The target unit goes into IDEHMeng and the source unit into IDzuEHMeng, the
                    ' reverse of the first query.
                    prmMdb.Value = shtIDzuEHMenge
                    prmMdb = .Parameters.Add("@IDzuEHMeng", OleDbType.SmallInt)
                    prmMdb.SourceColumn = "IDzuEHMeng"
                    prmMdb.Value = shtIDEhMenge
                    prmMdb = .Parameters.Add("@IDBaGr", OleDbType.SmallInt)
                    prmMdb.SourceColumn = "IDBaGr"
                    prmMdb.Value = shtIDBaGruppe
                    prmMdb = .Parameters.Add("@IDBaGew", OleDbType.SmallInt)
                    prmMdb.SourceColumn = "IDBaGew"
                    prmMdb.Value = shtIDBaGewicht

                    'Verbindung aufbauen und DataReader füllen.
                    dtrMdb = cmdMdb.ExecuteReader()

                    'Datensatz vorhanden/nicht vorhanden
                    If dtrMdb.HasRows = True Then
                        'Sind in dieser-, und nur dieser Reihenfolge abzurufen!
                        'intFeld = 0 Faktor
                        Do While dtrMdb.Read
                            'Hier leider rückwärts!!
                            If dtrMdb.IsDBNull(0) = False Then fltUmrechFaktor = 1 / dtrMdb.GetFloat(0) 'Faktor
                        Loop
                    Else
                        '-------------------------------------------------------
                        'Hier nochmals umrechnen (Teil der Wandlung 4al >> m3(R)
                        '1 4al >> 2,18m3(o) >> 0,45 SRM (Baumgruppe)
                        '1 4al * 2,18 SRM/ 2,18 FM(frisch) >> 0,45 / 0,436 * 0,45 m3(R) (BG)
                        '1 4al * 2,18FMo//FM(frisch) * 0,436m3(R) /(BG)
                        Dim fltFaktor As Single
                        ' Third stage: neither direction has a row, so the factor is derived from
                        ' the unit-6-to-4 factor and the water contents.
                        cmdMdb = Nothing
                        prmMdb = Nothing
                        cmdMdb = New OleDbCommand()    'Definiert einen neuen Command
                        prmMdb = New OleDbParameter()
                        ' Closed before the recursive call below, which runs its own readers on
                        ' the same connection.
                        dtrMdb.Close()

                        ' The recursive call fetches the 6-to-4 factor. It is skipped when the
                        ' request itself is 6/4, because that call would end up here again with
                        ' the same arguments. For a 6/4 request, no branch below applies and 1.0
                        ' is returned. The pairs 6↔9 and 6↔8 scale fltFaktor by 100 / (100 −
                        ' WasserGehaltFrisch), and 6↔5 scales by 100 / (100 − WasserGehaltLutro).
                        ' For example, fltFaktor 2.0 with WasserGehaltFrisch 20 gives 2.0 × 100 /
                        ' 80 = 2.5.
                        If Not ((shtIDEhMenge = 6 And shtIDzuEHMenge = 4) Or (shtIDEhMenge = 4 And shtIDzuEHMenge = 6)) Then fltFaktor = FnGetUmrechFaktor(6, 4, shtIDBaGruppe, shtIDBaGewicht, WasserGehaltFrisch, WasserGehaltLutro)

                        'Test hier Probeabfragen auf 4al >> 9Rm
                        If (shtIDEhMenge = 6 And shtIDzuEHMenge = 9) Or (shtIDEhMenge = 9 And shtIDzuEHMenge = 6) Then
                            '-----------------------------------
                            'Hardcode: Filterwasser!!!!!
                            '-----------------------------------
                            fltUmrechFaktor = fltFaktor * 100 / (100 - WasserGehaltFrisch)
                        End If

                        'Test hier Probeabfragen auf 4al >> 5Fm
                        If (shtIDEhMenge = 6 And shtIDzuEHMenge = 5) Or (shtIDEhMenge = 5 And shtIDzuEHMenge = 6) Then
                            '-----------------------------------
                            'Hardcode: Filterwasser!!!!!
                            '-----------------------------------
                            fltUmrechFaktor = fltFaktor * 100 / (100 - WasserGehaltLutro)
                        End If

                        'Test hier Probeabfragen auf 4al >> 8Tr
                        If (shtIDEhMenge = 6 And shtIDzuEHMenge = 8) Or (shtIDEhMenge = 8 And shtIDzuEHMenge = 6) Then
                            '-----------------------------------
                            'Hardcode: Filterwasser!!!!!
                            '-----------------------------------
                            fltUmrechFaktor = fltFaktor * 100 / (100 - WasserGehaltFrisch)
                            ' For the 6↔8 pair only, groups 1 and 2 multiply further by a term
                            ' that is linear in WasserGehaltFrisch. With group 1 and water content
                            ' 20 the term is 5200.5 − 58.8 × 20 = 4024.5, so 2.5 becomes 10061.25.
                            ' Other groups keep just the water scaling.
                            Select Case shtIDBaGruppe
                                Case 1
                                    '-----------------------------------
                                    'Hardcode: Filterwasser!!!!!
                                    '-----------------------------------
                                    fltUmrechFaktor = fltUmrechFaktor * (5200.5 - 58.8 * WasserGehaltFrisch)
                                Case 2
                                    '-----------------------------------
                                    'Hardcode: Filterwasser!!!!!
                                    '-----------------------------------
                                    fltUmrechFaktor = fltUmrechFaktor * (5000.5 - 56.8 * WasserGehaltFrisch)
                            End Select
                        End If
                        ' The chain above always computes the 6-to-x direction, so a request
                        ' toward unit 6 takes the reciprocal. For example, 2.5 becomes 0.4.
                        If shtIDzuEHMenge = 6 And (shtIDEhMenge = 9 Or shtIDEhMenge = 5 Or shtIDEhMenge = 8) Then fltUmrechFaktor = 1 / fltUmrechFaktor
                    End If
                End With
            End If
        End With
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        ' Whichever reader ran last was already closed above; these lines only drop the local
        ' references.
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
        If Not prmMdb Is Nothing Then prmMdb = Nothing
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        Return fltUmrechFaktor
    End Function

    ''' <summary>
    ''' Looks up one price from M5KlPreise by harvest key, lot, quality and class. It returns 0 (the
    ''' Single default) when no row matches or Preis is NULL. If several rows match, the last one
    ''' read is returned.
    ''' </summary>
    Public Shared Function FnGetM5KlPreis(ByVal AktuellerKey As Holzernte.clsGlobal.stcKeyKollektiv, ByVal shtIDLosNr As Int16, ByVal shtIDGuete As Int16, ByVal shtHksKlassenID As Int16) As Single
        'Tabelle: M5KlPreise
        Dim fltPreis As Single
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand()    'Definiert einen neuen Command
        Dim prmMdb As New OleDbParameter
        Dim strSQL As String

        strSQL = "SELECT Preis " & _
                       "FROM M5KlPreise " & _
                       "WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ?  AND IDGuete = ? AND HKSKlID = ? " & _
                       " ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID;"


        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        With cmdMdb
            .Connection = clsGlobal.cnnDbHieb   'Zuordnung der Verbindung für das Command Objekt
            .CommandText = strSQL   'hier wird die SQL Anweisung dem Command Objekt zugewiesen

            ' The positional order here is IDHieb, IDBa, IDKollektiv, which differs from the other
            ' queries in this file. It must match this SQL, not the order of the key fields.
            prmMdb = .Parameters.Add("@IDHieb", OleDbType.Integer)
            prmMdb.SourceColumn = "IDHieb"
            prmMdb.Value = AktuellerKey.IdHieb

            prmMdb = .Parameters.Add("@IDBa", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDBa"
            prmMdb.Value = AktuellerKey.IdBa

            prmMdb = .Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDKollektiv"
            prmMdb.Value = AktuellerKey.IdKollektiv

            prmMdb = .Parameters.Add("@IDLosNr", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDLosNr"
            prmMdb.Value = shtIDLosNr

            prmMdb = .Parameters.Add("@IDGuete", OleDbType.SmallInt)
            prmMdb.SourceColumn = "IDGuete"
            prmMdb.Value = shtIDGuete

            prmMdb = .Parameters.Add("@HKSKlID", OleDbType.SmallInt)
            prmMdb.SourceColumn = "HKSKlID"
            prmMdb.Value = shtHksKlassenID

            'Verbindung aufbauen und DataReader füllen.
            dtrMdb = cmdMdb.ExecuteReader()

            'Datensatz vorhanden/nicht vorhanden
            If dtrMdb.HasRows = True Then
                'Sind in dieser-, und nur dieser Reihenfolge abzurufen!
                'intFeld = 0 Preis
                Do While dtrMdb.Read
                    ' Preis must be a Single column for GetFloat.
                    If dtrMdb.IsDBNull(0) = False Then fltPreis = dtrMdb.GetFloat(0)
                Loop
            End If
        End With
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not prmMdb Is Nothing Then prmMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
        Return fltPreis
    End Function

    ''' <summary>
    ''' Appends all HKS classes with an ID of 0 or more, in ID order, to the caller's list. The list
    ''' must already exist, and entries it already holds are kept, so calling twice duplicates the
    ''' classes.
    ''' </summary>
    Public Shared Sub ReadDef1KlasseHKS(ByRef arlKlassenHKS As ArrayList)
        'Liest nur die "Wirklich Verwendeten" Klassen >= 0
        Dim strSQL As String
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand
        ' Used as a value type: it is filled without New, and assigning Nothing resets it to its
        ' defaults.
        Dim klaHKS As Holzernte.clsGlobal.stcHandelsKlassen

        strSQL = "SELECT IDHKSKl, HKSKlName, DmmRinde, vonDm_cm, bisDm_cm FROM Def1KlasseHKS " & _
                 "WHERE IDHKSKl >= 0 ORDER BY IDHKSKl"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL

        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            Do While dtrMdb.Read
                With klaHKS
                    ' A NULL column leaves the field as it is, which after the reset below means
                    ' its default rather than the previous row's value.
                    If dtrMdb.IsDBNull(0) = False Then .IDKlasse = dtrMdb.GetInt16(0)
                    If dtrMdb.IsDBNull(1) = False Then .KlassenName = dtrMdb.GetString(1)
                    ' DmmRinde is read as a Boolean flag.
                    If dtrMdb.IsDBNull(2) = False Then .DmMitRinde = dtrMdb.GetBoolean(2)
                    If dtrMdb.IsDBNull(3) = False Then .vonDm_cm = dtrMdb.GetInt16(3)
                    If dtrMdb.IsDBNull(4) = False Then .bisDm_cm = dtrMdb.GetInt16(4)
                End With
                ' Add stores a boxed copy of the structure, so changing klaHKS afterwards does not
                ' alter the list entry.
                arlKlassenHKS.Add(klaHKS)
                ' Clears every field so that values from this row cannot leak into the next row
                ' through a NULL column.
                klaHKS = Nothing
            Loop
            ' The list is trimmed only when rows were added.
            arlKlassenHKS.TrimToSize()
        End If
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub

    ''' <summary>
    ''' Fills an array of coefficient sets indexed directly by IdBa, in two passes. The first query
    ''' finds the largest IdBa to size the array; the second writes a..d into the element whose
    ''' index equals the row's IdBa. IDs missing from the table leave zeroed elements, and a
    ''' negative IdBa would fall outside the array.
    ''' </summary>
    Public Shared Sub ReadDefM3KoeffAzopf(ByRef arrKoeffAzopf() As clsGlobal.stcKoeffAzopf)
        'Wird für die Masterliste benötigt
        Dim shtMaxIDBa As Int16

        Dim strSQL As String = "SELECT MAX(IdBa) AS Anzahl FROM DefM3KoeffAzopf ;"

        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL
        '-----------------------------------------
        'Maximale Anzahl ermitteln
        '-----------------------------------------
        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            ' MAX returns exactly one row, so a single Read is enough.
            dtrMdb.Read()
            ' MAX skips rows with a NULL IdBa.
            If dtrMdb.IsDBNull(0) = False Then shtMaxIDBa = CShort(dtrMdb.GetValue(0))
            ' This reader is closed before the second query reuses the connection.
            dtrMdb.Close()
            cmdMdb = Nothing
        End If
        ' The array upper bound equals the largest IdBa, so indices run from 0 to that ID. For
        ' example, a largest IdBa of 5 gives indices 0..5. An
        ' empty table gives a single element at index 0.
        ReDim arrKoeffAzopf(shtMaxIDBa)

        'Jetzt das Richtige
        strSQL = "SELECT DefM3KoeffAZopf.IDBa, DefM3KoeffAZopf.a, DefM3KoeffAZopf.b, " & _
                    "DefM3KoeffAZopf.c, DefM3KoeffAZopf.d " & _
               "FROM DefM3KoeffAzopf " & _
               "ORDER BY IdBa;"
        ' A new command is needed because the previous reference was cleared inside the If block.
        cmdMdb = New OleDbCommand

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL

        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        ' Declared outside the loop. A NULL IdBa therefore reuses the previous row's index, which
        ' is 0 for the first row.
        Dim shtIDBa As Int16

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            'Sind in dieser -; und nur dieser Reihenfolge abzurufen!
            'intFeld = 0 IDBa
            'intFeld = 1 a
            'intFeld = 2 b
            'intFeld = 3 c
            'intFeld = 4 d
            Do While dtrMdb.Read
                If dtrMdb.IsDBNull(0) = False Then shtIDBa = dtrMdb.GetInt16(0)
                ' The coefficient is written in place into the array element, because a VB array
                ' of structures is indexed directly. A NULL coefficient stays 0.
                If dtrMdb.IsDBNull(1) = False Then arrKoeffAzopf(shtIDBa).a = dtrMdb.GetFloat(1)
                If dtrMdb.IsDBNull(2) = False Then arrKoeffAzopf(shtIDBa).b = dtrMdb.GetFloat(2)
                If dtrMdb.IsDBNull(3) = False Then arrKoeffAzopf(shtIDBa).c = dtrMdb.GetFloat(3)
                If dtrMdb.IsDBNull(4) = False Then arrKoeffAzopf(shtIDBa).d = dtrMdb.GetFloat(4)
            Loop
        End If
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub

    ''' <summary>
    ''' Appends the EST classes with an ID of 0 or more to the caller's list, using the same
    ''' structure type as the HKS classes. Existing entries stay in the list.
    ''' </summary>
    Public Shared Sub ReadDefM6KlasseEST(ByRef arlKlassenEST As ArrayList)
        'Liest nur die "Wirklich Verwendeten" Klassen >= 0
        Dim strSQL As String
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand
        Dim klaHKS As Holzernte.clsGlobal.stcHandelsKlassen

        strSQL = "SELECT IDESTKl, ESTKlName, BisDm_cmoR, VonDm_cmoR FROM DefM6KlasseEST " & _
                 "WHERE IDESTKl >= 0 ORDER BY IDESTKl"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL

        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            Do While dtrMdb.Read
                With klaHKS
                    If dtrMdb.IsDBNull(0) = False Then .IDKlasse = dtrMdb.GetInt16(0)
                    If dtrMdb.IsDBNull(1) = False Then .KlassenName = dtrMdb.GetString(1)
                    ' Column 2 is BisDm_cmoR and column 3 is VonDm_cmoR, the reverse of their
                    ' order in the HKS query, so the indexes map to bis and then von.
                    If dtrMdb.IsDBNull(2) = False Then .bisDm_cm = dtrMdb.GetInt16(2)
                    If dtrMdb.IsDBNull(3) = False Then .vonDm_cm = dtrMdb.GetInt16(3)
                    ' The query has no bark column, so every EST class gets DmMitRinde = False.
                    .DmMitRinde = False
                End With
                arlKlassenEST.Add(klaHKS)
                klaHKS = Nothing
            Loop
            ' The list is trimmed only when at least one class was read.
            arlKlassenEST.TrimToSize()
        End If
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub

    ''' <summary>
    ''' Fills the caller's Hashtable with wage tariff values keyed by IDEHLohn. Keys are boxed Int16
    ''' values, so a lookup must use an Int16 key; an Integer key of the same number does not match.
    ''' </summary>
    Public Shared Sub ReadDef1LohnTarif(ByRef htLTW As Hashtable)
        Dim strSQL As String
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand
        Dim shtIDEHLohn As Int16
        Dim sngLWert As Single

        strSQL = "SELECT IDEHLohn, LWert FROM Def1LohnTarif ORDER BY IDEHLohn"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL

        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            'Sind in dieser-, und nur dieser Reihenfolge abzurufen!
            'intFeld = 0 IDEHLohn
            'intFeld = 1 LTW
            Do While dtrMdb.Read
                ' A NULL ID keeps the previous row's key, and the Add below then throws on the
                ' duplicate.
                If dtrMdb.IsDBNull(0) = False Then shtIDEHLohn = dtrMdb.GetInt16(0)
                If dtrMdb.IsDBNull(1) = False Then sngLWert = dtrMdb.GetFloat(1)
                ' Hashtable.Add throws ArgumentException for a key that is already present,
                ' including when the same table is loaded twice into one Hashtable.
                htLTW.Add(shtIDEHLohn, sngLWert)
            Loop
        End If
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub
    ''' <summary>
    ''' Reads every piece of one harvest joined to its model tree and groups the rows into one
    ''' stcM6ModellBaum per tree. Each tree is finished by M6BaumInListe and the whole list is
    ''' passed to InsertM6Modellbaum. The ORDER BY keeps the rows of one tree next to each other,
    ''' which the grouping below relies on.
    ''' </summary>
    Public Shared Sub InsertM6BaumSortenDaten(ByVal intIDHieb As Integer)
        Dim strSQL As String
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand
        Dim prmMdb As New OleDbParameter

        strSQL = "SELECT M3Modellbaum.IDBa, M3Modellbaum.IDKollektiv, M4Schnittstueck.BaumNr, " & _
                        "M4Schnittstueck.Id AS IdStueck,  " & _
                 "M3Modellbaum.M2_Anzahl, M4Schnittstueck.HksSorteID, M3Modellbaum.M2_VolVorrat_Vfm,  " & _
                 "M3Modellbaum.M2_VolDerb_EfmoR, M3Modellbaum.M3_VolAzopf_EfmoR, M3Modellbaum.M2_VolBaum_EfmmR, " & _
                 "M4Schnittstueck.Vol_EfmmR AS SortVol_EfmmR, M4Schnittstueck.Vol_EfmoR AS SortVol_EfmoR, " & _
                 "M4Schnittstueck.Kurzholz, M4Schnittstueck.LosEntrindet, M4Schnittstueck.LosAbgelaengt, " & _
                 "M4Schnittstueck.LosVermessen, M4Schnittstueck.Lage, M4Schnittstueck.AnzahlStueck, " & _
                 "M4Schnittstueck.LosNr, M4Schnittstueck.BaumBHD, M4Schnittstueck.HKSKlasse, " & _
                 "M4Schnittstueck.AnzahlStueckLang " & _
                 "FROM M3Modellbaum INNER JOIN M4Schnittstueck ON " & _
                       "(M3Modellbaum.Id = M4Schnittstueck.BaumNr) AND " & _
                       "(M3Modellbaum.IDKollektiv = M4Schnittstueck.IDKollektiv) AND " & _
                       "(M3Modellbaum.IDBa = M4Schnittstueck.IDBa) AND " & _
                       "(M3Modellbaum.IDHieb = M4Schnittstueck.IDHieb) " & _
                 "WHERE ((M3Modellbaum.IDHieb) = ? ) " & _
                 "ORDER BY M3Modellbaum.IDHieb, M3Modellbaum.IDBa, M3Modellbaum.IDKollektiv, " & _
                           " M4Schnittstueck.BaumNr, M4Schnittstueck.Id; "

        ' These locals keep their values between rows, so a NULL column repeats the previous row's
        ' value.
        Dim shtIDBa, shtIDKollektiv, shtBaumNr As Int16
        Dim intIDStueck As Int32
        Dim shtBaumAnzahl, shtSortID As Int16
        Dim shtAnzahlStueck As Int16
        Dim blnKurzholz, blnEntrindet, blnAbgelaengt, blnVermessen As Boolean

        Dim sngVolVorrat_Vfm, sngVolDerb_EfmoR, sngVolAzopf_EfmoR, sngVolBaum_EfmmR As Single
        Dim sngSortVolohneNvD_EfmmR, sngSortVolmitNvD_EfmoR As Single
        Dim shtAnzahlStueckLang As Int16
        Dim shtLagePos, shtLosNr As Int16
        Dim sngBaumBHD As Single
        Dim shtHksKlasse As Int16
        Dim clsM6ModellBaum As clsGlobal.stcM6ModellBaum
        Dim arlM6ModellBaum As ArrayList
        ' The -1 sentinels make the first row always start a new tree.
        Dim shtOldBaumNr As Int16 = -1
        Dim shtOldIDBa As Int16 = -1

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmdMdb.Connection = clsGlobal.cnnDbWork
        cmdMdb.CommandText = strSQL

        prmMdb = cmdMdb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmMdb.SourceColumn = "IDHieb"
        prmMdb.Value = intIDHieb
        arlM6ModellBaum = New ArrayList()

        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            'Sind in dieser -; und nur dieser Reihenfolge abzurufen!
            'intField = 0  IDBa
            'intField = 1  IDKollektiv
            'intField = 2  BaumNr
            'intField = 3  IdStueck
            'intField = 4  M2_Anzahl
            'intField = 5  M4_HksSortenID
            'intField = 6  M2_VolVorrat_Vfm
            'intField = 7  M2_VolDerb_EfmoR
            'intField = 8  M3_VolAzofp_EfmoR
            'intField = 9  M2_VolBaum_EfmmR
            'intField = 10 M4_Vol_EfmmR
            'intField = 11 M4_Vol_EfmoR
            'intField = 12 Kurzholz
            'intField = 13 Entrindet
            'intField = 14 Abgelaengt
            'intField = 15 Vermessen
            'intField = 16 Lage
            'intField = 17 M4_AnzahlStueck
            'intField = 18 LosNr
            'intField = 19 BaumBHD
            'intField = 20 HKSKlasse
            'intField = 21 AnzahlStueckLang
            Do While dtrMdb.Read
                If dtrMdb.IsDBNull(0) = False Then shtIDBa = dtrMdb.GetInt16(0)
                If dtrMdb.IsDBNull(1) = False Then shtIDKollektiv = dtrMdb.GetInt16(1)
                If dtrMdb.IsDBNull(2) = False Then shtBaumNr = dtrMdb.GetInt16(2)
                ' The piece ID is read as Int16 and widened into an Int32.
                If dtrMdb.IsDBNull(3) = False Then intIDStueck = dtrMdb.GetInt16(3)
                ' M2_Anzahl is an Int32 column narrowed with CShort; a count above 32767 raises an
                ' OverflowException.
                If dtrMdb.IsDBNull(4) = False Then shtBaumAnzahl = CShort(dtrMdb.GetInt32(4))
                If dtrMdb.IsDBNull(5) = False Then shtSortID = dtrMdb.GetInt16(5)
                If dtrMdb.IsDBNull(6) = False Then sngVolVorrat_Vfm = dtrMdb.GetFloat(6)
                If dtrMdb.IsDBNull(7) = False Then sngVolDerb_EfmoR = dtrMdb.GetFloat(7)
                If dtrMdb.IsDBNull(8) = False Then sngVolAzopf_EfmoR = dtrMdb.GetFloat(8)
                If dtrMdb.IsDBNull(9) = False Then sngVolBaum_EfmmR = dtrMdb.GetFloat(9)
                If dtrMdb.IsDBNull(10) = False Then sngSortVolohneNvD_EfmmR = dtrMdb.GetFloat(10)
                If dtrMdb.IsDBNull(11) = False Then sngSortVolmitNvD_EfmoR = dtrMdb.GetFloat(11)
                If dtrMdb.IsDBNull(12) = False Then blnKurzholz = dtrMdb.GetBoolean(12)
                If dtrMdb.IsDBNull(13) = False Then blnEntrindet = dtrMdb.GetBoolean(13)
                If dtrMdb.IsDBNull(14) = False Then blnAbgelaengt = dtrMdb.GetBoolean(14)
                If dtrMdb.IsDBNull(15) = False Then blnVermessen = dtrMdb.GetBoolean(15)
                If dtrMdb.IsDBNull(16) = False Then shtLagePos = dtrMdb.GetInt16(16)
                If dtrMdb.IsDBNull(17) = False Then shtAnzahlStueck = dtrMdb.GetInt16(17)
                If dtrMdb.IsDBNull(18) = False Then shtLosNr = dtrMdb.GetInt16(18)
                If dtrMdb.IsDBNull(19) = False Then sngBaumBHD = dtrMdb.GetFloat(19)
                If dtrMdb.IsDBNull(20) = False Then shtHksKlasse = dtrMdb.GetInt16(20)
                If dtrMdb.IsDBNull(21) = False Then shtAnzahlStueckLang = dtrMdb.GetInt16(21)
                ' A new tree starts when BaumNr changes, or when IDBa changes while BaumNr stays
                ' the same. A change of IDKollektiv alone does not start a new tree. The previous
                ' tree is added to the list only when its BaumNr is above 0, so the -1 sentinel on
                ' the first row adds nothing.
                If shtBaumNr <> shtOldBaumNr Or (shtIDBa <> shtOldIDBa And shtBaumNr = shtOldBaumNr) Then
                    'Es beginnt ein neuer Baum oder Bagruppe ist geändert
                    'Alten Baum in die Liste übergeben und neuen Baum aufbauen
                    If (shtOldBaumNr > 0) Then
                        'Alten Baum in die Liste übergeben
                        Call M6BaumInListe(clsM6ModellBaum, arlM6ModellBaum)
                    End If
                    ' Resets all sums and counters to 0 before the new tree's per-tree values are
                    ' set.
                    clsM6ModellBaum = Nothing
                    'Daten welche in einem "Stamm sind (...)"
                    With clsM6ModellBaum
                        .IdHieb = intIDHieb          'IdHieb
                        .BaumNr = shtBaumNr
                        .IdBA = shtIDBa
                        .IdKollektiv = shtIDKollektiv
                        .BaumAnzahl = shtBaumAnzahl
                        ' Per-tree volumes are multiplied by the tree count once, here. For
                        ' example, 3 trees × 0.8 = 2.4. M6BaumInListe does not scale these fields
                        ' again.
                        .SumVolVorrat_Vfm = shtBaumAnzahl * sngVolVorrat_Vfm
                        .SumVolDerb_EfmoR = shtBaumAnzahl * sngVolDerb_EfmoR
                        .SumVolAzopf_EfmoR = shtBaumAnzahl * sngVolAzopf_EfmoR
                        .SumVolBaum_EfmmR = shtBaumAnzahl * sngVolBaum_EfmmR
                        .BaumBHD = sngBaumBHD
                        .HksKlasse = shtHksKlasse
                    End With
                End If
                'Datensätze für jeden Durchlauf
                'Volumen und Stückzahlen aufsummieren!!
                clsM6ModellBaum.SortVol_mitNvD_EfmoR += sngSortVolmitNvD_EfmoR * shtAnzahlStueck
                ' Reset on every row, so the flag the tree is stored with reflects only its last
                ' piece.
                clsM6ModellBaum.XHolzLang = False
                If shtAnzahlStueckLang > 0 Then
                    clsM6ModellBaum.SortVol_ohneNvD_EfmmR += sngSortVolohneNvD_EfmmR * shtAnzahlStueck
                    clsM6ModellBaum.SortVol_ohneNvD_EfmoR += sngSortVolmitNvD_EfmoR * shtAnzahlStueck
                Else
                    ' Only the value -1 sets the flag. Zero and other negative values add no
                    ' volume and set nothing.
                    If shtAnzahlStueckLang < 0 Then
                        If shtAnzahlStueckLang = -1 Then
                            'Kurzholz-Stück
                            clsM6ModellBaum.XHolzLang = True
                        End If
                    End If
                End If
                ' Piece counts are kept per sort ID. ID 3 and any other value are not counted at
                ' all.
                Select Case shtSortID
                    Case 1      'STH
                        clsM6ModellBaum.KSV_StueckzahlSTH += shtAnzahlStueck
                    Case 2      'Kran
                        ' Crane pieces count as cut to length when either flag is set, and as
                        ' unmeasured only when both are False.
                        If blnAbgelaengt = True Or blnVermessen = True Then
                            clsM6ModellBaum.KSV_StueckzahlKranAbgelaengt += shtAnzahlStueck
                        Else
                            clsM6ModellBaum.KSV_StueckzahlKranUnvermessen += shtAnzahlStueck
                        End If
                    Case 3      'HPR--> wird nicht erfasst!!

                End Select
                ' Remembers the keys so the next row can detect a tree change.
                shtOldBaumNr = shtBaumNr
                shtOldIDBa = shtIDBa
            Loop
            'Den letzten Baum in die Liste übergeben
            Call M6BaumInListe(clsM6ModellBaum, arlM6ModellBaum)
            'Array "verkleinern"
            arlM6ModellBaum.TrimToSize()
        End If

        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        '-----------------------------------

        Call InsertM6Modellbaum(arlM6ModellBaum)
        'Close Dataset because File should not be locked
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        ' The reader was already closed twice above; these lines only drop the local references.
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub
    ''' <summary>
    ''' Finishes one tree. It scales the piece volumes and piece counts by BaumAnzahl, derives
    ''' IdLaenge_BaumfallOderKran, adds a copy to the list, and then resets the caller's structure
    ''' through the ByRef parameter.
    ''' </summary>
    Private Shared Sub M6BaumInListe(ByRef oM6ModellBaum As clsGlobal.stcM6ModellBaum, ByRef arlM6ModellBaum As ArrayList)

        'Alles mit der Stückzahl des Baumes multiplizieren
        oM6ModellBaum.SortVol_ohneNvD_EfmoR *= oM6ModellBaum.BaumAnzahl
        oM6ModellBaum.SortVol_ohneNvD_EfmmR *= oM6ModellBaum.BaumAnzahl
        oM6ModellBaum.SortVol_mitNvD_EfmoR *= oM6ModellBaum.BaumAnzahl

        oM6ModellBaum.KSV_StueckzahlSTH *= oM6ModellBaum.BaumAnzahl
        oM6ModellBaum.KSV_StueckzahlKranAbgelaengt *= oM6ModellBaum.BaumAnzahl
        oM6ModellBaum.KSV_StueckzahlKranUnvermessen *= oM6ModellBaum.BaumAnzahl

        With oM6ModellBaum
            ' The value is 2 when any STH or crane piece was counted. Otherwise it is 1 when there
            ' is long-piece volume, and 0 when there is neither. For example, zero counts with
            ' SortVol_ohneNvD_EfmmR 1.2 give 1.
            If (.KSV_StueckzahlSTH + .KSV_StueckzahlKranAbgelaengt + .KSV_StueckzahlKranUnvermessen) > 0 Then
                .IdLaenge_BaumfallOderKran = 2
            Else
                If .SortVol_ohneNvD_EfmmR > 0 Then
                    .IdLaenge_BaumfallOderKran = 1
                Else
                    .IdLaenge_BaumfallOderKran = 0
                End If
            End If
        End With
        'In Ausgabeliste übergeben.
        arlM6ModellBaum.Add(oM6ModellBaum)
        ' Because the parameter is ByRef, this clears the caller's variable; the copy already in
        ' the list is unaffected.
        oM6ModellBaum = Nothing
    End Sub
    ''' <summary>
    ''' Returns the area in ha of one harvest from M1HiebID. It returns -1 when no row exists or the
    ''' value is NULL, which callers can check for. Only the first row is read.
    ''' </summary>
    Public Shared Function FnGetHiebsflaeche_ha(ByVal intIDHieb As Integer) As Single
        'Übergabe in ha
        Dim sngHiebsflaeche_ha As Single = -1
        Dim strSQL As String
        strSQL = "SELECT Hiebsflaeche_ha FROM M1HiebID " & _
                        "WHERE " & _
                        "IDHieb = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        Dim cmdMdb As New OleDbCommand
        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL
        Dim dtrMdb As OleDbDataReader

        'Parameter
        Dim prmMdb As New OleDbParameter

        'intIDHieb
        prmMdb = cmdMdb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmMdb.SourceColumn = "IDHieb"
        prmMdb.Value = intIDHieb
        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?

        If dtrMdb.HasRows = True Then
            dtrMdb.Read()
            If dtrMdb.IsDBNull(0) = False Then
                ' Hiebsflaeche_ha must be a Single column for GetFloat.
                sngHiebsflaeche_ha = dtrMdb.GetFloat(0)
            End If
        End If
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()

        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not prmMdb Is Nothing Then prmMdb = Nothing
        ' The command object is still referenced here but is not needed after the reader closes.
        Return sngHiebsflaeche_ha
    End Function

    ''' <summary>
    ''' Appends the quality defaults with an ID of 0 or more, in ID order, to the caller's list as
    ''' modM3.stcGueteVorgabe values. Entries already in the list are kept.
    ''' </summary>
    Public Shared Sub ReadDef1GueteKlassen(ByRef arlGuete As ArrayList)
        'Liest nur die Gütenvorgabe zu Hiebsauswertung M7
        Dim strSQL As String
        Dim dtrMdb As OleDbDataReader
        Dim cmdMdb As New OleDbCommand
        Dim stcGuet As modM3.stcGueteVorgabe

        strSQL = "SELECT BHDmin_cmmR, IDGQual, IDHKSSO, IDGuete FROM Def1GueteKlassen " & _
                 "WHERE IDGuete >= 0 ORDER BY IDGuete"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmdMdb.Connection = clsGlobal.cnnDbHieb
        cmdMdb.CommandText = strSQL

        'Verbindung aufbauen und DataReader füllen.
        dtrMdb = cmdMdb.ExecuteReader()

        'Datensatz vorhanden/nicht vorhanden?
        If dtrMdb.HasRows = True Then
            Do While dtrMdb.Read
                With stcGuet
                    ' All four columns are read as Int16, so BhdMinimum is a whole number.
                    If dtrMdb.IsDBNull(0) = False Then .BhdMinimum = dtrMdb.GetInt16(0)
                    If dtrMdb.IsDBNull(1) = False Then .Qualitaet = dtrMdb.GetInt16(1)
                    If dtrMdb.IsDBNull(2) = False Then .Sorte = dtrMdb.GetInt16(2)
                    If dtrMdb.IsDBNull(3) = False Then .GueteID = dtrMdb.GetInt16(3)
                End With
                ' The structure is boxed into the list as a copy. The reset on the next line stops
                ' NULL columns from carrying the previous row's values forward.
                arlGuete.Add(stcGuet)
                stcGuet = Nothing
            Loop
            ' The list is trimmed only when at least one row was read.
            arlGuete.TrimToSize()
        End If
        'Hier bleiben, nicht zu frühe Closen des Readers!
        If dtrMdb.IsClosed = False Then dtrMdb.Close()
        If Not dtrMdb Is Nothing Then dtrMdb = Nothing
        If Not cmdMdb Is Nothing Then cmdMdb = Nothing
    End Sub
#End Region

#Region "   - Daten bearbeiten"

#Region "   -       lesen"

#End Region

#Region "   -       speichern"

#End Region

#End Region


#Region "   - sonstiges"

#End Region

End Class
