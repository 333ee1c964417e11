' Reads harvest cost and model-tree data for one Hieb from the database and writes one aggregated
' piece-volume record back. ReadM6ESTStuecksatz reads cost rates over cnnDbHieb. Every other
' method runs against cnnDbWork. Each read method opens its connection if it is closed, binds the
' Hieb ID as a positional OleDb parameter and reads aggregates of the joined
' M6Modellbaum/M3Modellbaum tables into ByRef outputs. InsertEditRecordStueckmasse inserts or
' updates one M6StueckMasse row through a DataSet and a command builder. The shared fields
' intTrue_WORK and intFalse_WORK supply the stored true/false values, and strSprache the language,
' that these methods rely on.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Imports System.Environment
Imports libHESchaft.ModSN2

Partial Public Class clsDB

#Region "Declarations"
    ''' <summary>
    ''' Language code passed to FnGetBaumartName when the species name is written into
    ''' M6StueckMasse; it must be set before InsertEditRecordStueckmasse runs.
    ''' </summary>
    Public Shared strSprache As String
    ''' <summary>
    ''' Numeric value stored for "true" in the work database; it is inlined as text into the
    ''' XHolzLang/M3_Xlang filters and written to the flag columns, so both fields must be set
    ''' before those methods run.
    ''' </summary>
    Public Shared intTrue_WORK As Short
    Public Shared intFalse_WORK As Short
#End Region

    ''' <summary>
    ''' Loads all piece rates (Stücksätze) for one Hieb and the Teilarbeit already attached to
    ''' oKosten, turning each result row into a clsKosten.Stueck handed to
    ''' oKosten.StücksatzHinzufügen; nothing is cleared first, so calling twice adds the rows twice.
    ''' </summary>
    Public Shared Sub ReadM6ESTStuecksatz(ByVal intHiebID As Integer, ByRef oKosten As clsKosten.EST)
        Dim strSQL As String
        Dim odbcDataReader As OleDbDataReader

        Dim odbcDataCommand As New OleDbCommand
        Dim odbcDataParameter As New OleDbParameter
        ' The Teilarbeit filter comes from the cost object itself, so oKosten.Teilarbeit must be
        ' set before the call or this line throws.
        Dim shtIDTeilarbeit As Short = oKosten.Teilarbeit.ID

        'UPDATE clsDB 03.12/2010: odbc ->OleDb----------------------------------------------------------------------------------------------------------------
        strSQL = "SELECT KostenartID, EinheitID, AnzahlEinheit, LohnKosten, " & _
                 " Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz " & _
                  " FROM   M6ESTStuecksaetze " & _
                  " WHERE  (IDHieb = ? " & _
                  " AND IDTeilarbeit = ? ) " & _
                   " ORDER BY KostenartID; "
        ''--UPDATE clsDB 03.12/2010
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        ' Only this method reads cnnDbHieb; the rest of the file uses cnnDbWork. The connection is
        ' left open afterwards for later calls.
        odbcDataCommand.Connection = cnnDbHieb '//UPDATE clsDB 03.12/2010
        odbcDataCommand.CommandText = strSQL

        ''--UPDATE 24.11.2010
        '-----------------------------------------------------
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        ' OleDb binds "?" placeholders strictly by position, so the Add order (IDHieb, then
        ' IDTeilarbeit) must match the order in the WHERE clause; the parameter names and
        ' SourceColumn play no part in that matching.
        odbcDataParameter.SourceColumn = "IDHieb"
        odbcDataParameter.Value = intHiebID
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        odbcDataParameter.SourceColumn = "IDTeilarbeit"
        odbcDataParameter.Value = shtIDTeilarbeit

        'Create DataReader
        odbcDataReader = odbcDataCommand.ExecuteReader()

        ' With no matching rows nothing is added to oKosten and the method just cleans up.
        If odbcDataReader.HasRows Then
            Do While odbcDataReader.Read()
                'clsDB 29.09.2014
                'One time col "Kostenart" has been changed to "Kostenartänderung", but former PCT version was never used.
                Dim oStk = New clsKosten.Stueck(oKosten.Teilarbeit)
                ' A NULL column leaves that property at whatever the Stueck constructor set. The
                ' typed getters (GetInt16, GetFloat, GetBoolean) do not convert, so they throw
                ' InvalidCastException unless the provider returns exactly Short, Single or
                ' Boolean for that column.
                With oStk

                    ''UPDATE 24.11.2010
                    ''IMPORTANT CHECK NULL
                    ''----------------------------------------------------
                    'clsDB 29.09.2014 
                    'One time col "Kostenart" has been changed to "Kostenartänderung", but former PCT version was never used.
                    If Not odbcDataReader.IsDBNull(0) Then .KostenartID = odbcDataReader.GetInt16(0)

                    If Not odbcDataReader.IsDBNull(1) Then .EinheitID = odbcDataReader.GetInt16(1)
                    If Not odbcDataReader.IsDBNull(2) Then .Anzahl = odbcDataReader.GetFloat(2)
                    If Not odbcDataReader.IsDBNull(3) Then .LohnKosten = odbcDataReader.GetFloat(3)
                    If Not odbcDataReader.IsDBNull(4) Then .SachKosten = odbcDataReader.GetFloat(4)
                    If Not odbcDataReader.IsDBNull(5) Then .Zuschlag_pz = odbcDataReader.GetFloat(5)
                    ' The MwSt column is read as a yes/no value into MwSteuerID, while the
                    ' separate MwSt_pz column carries the rate.
                    If Not odbcDataReader.IsDBNull(6) Then .MwSteuerID = odbcDataReader.GetBoolean(6)

                    If Not odbcDataReader.IsDBNull(7) Then .MwSteuer_pz = odbcDataReader.GetFloat(7)

                    If Not odbcDataReader.IsDBNull(8) Then .Dauer_h = odbcDataReader.GetFloat(8)
                    ' The Rotte column fills Gruppengroesse.
                    If Not odbcDataReader.IsDBNull(9) Then .Gruppengroesse = odbcDataReader.GetInt16(9)
                    If Not odbcDataReader.IsDBNull(10) Then .LohnNebenKosten_pz = odbcDataReader.GetFloat(10)
                    ''-------------------------------
                End With 'oStk

                ' Rows arrive ordered by KostenartID, so the rates are added in that order.
                oKosten.StücksatzHinzufügen(oStk)
                oStk = Nothing
            Loop
        End If

        'Close objects and release memory
        If Not odbcDataReader Is Nothing Then
            ' Closing the reader releases the open result set on the shared connection before the
            ' next command runs on it.
            If Not odbcDataReader.IsClosed Then
                odbcDataReader.Close()
            End If
            odbcDataReader = Nothing
        End If
        If Not odbcDataParameter Is Nothing Then
            odbcDataParameter = Nothing
        End If
        If Not odbcDataCommand Is Nothing Then odbcDataCommand = Nothing
    End Sub

#Region "Holzernte 8.1.5"


#Region "M6_Stückmasse"
    ''' <summary>
    ''' Gibt den Anzahl der BA für die gewählte Kollektive zurück
    ''' </summary>
    ''' <param name="intIdHieb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetM6ModellbaumAnzahlBA(ByVal intIdHieb As Integer, _
                                                   ByVal strSQLFilter As String) As Short


        ' Counts the result rows of a query grouped by IdKollektiv and IdBa, so the count is the
        ' number of distinct (Kollektiv, species) pairs among joined model trees, not of species
        ' alone. For example, rows (K1, BA 1), (K1, BA 2) and (K2, BA 1) count as 3.
        Dim strSQL As String
        Dim odbcDataReader As OleDbDataReader
        Dim odbcDataCommand As New OleDbCommand
        Dim odbcDataParameter As New OleDbParameter
        ' The counter is an Integer, but the function returns Short. With Option Strict Off the
        ' conversion is implicit, and above 32767 groups it raises an OverflowException.
        Dim intAnzBA As Integer = 0
        'UPDATE clsDB 03.12/2010: odbc ->OleDb----------------------------------------------------------------------------------------------------------------
        strSQL = "SELECT M6Modellbaum.IdBa, M6Modellbaum.IdKollektiv " & _
                          "FROM M6Modellbaum INNER JOIN M3Modellbaum " & _
                          " ON (M6Modellbaum.BaumNr = M3Modellbaum.Id) " & _
                          " AND (M6Modellbaum.IdKollektiv = M3Modellbaum.IDKollektiv) " & _
                          " AND (M6Modellbaum.IdBa = M3Modellbaum.IDBa) " & _
                          " AND (M6Modellbaum.IdHieb = M3Modellbaum.IDHieb)" & _
                          " WHERE (M6Modellbaum.IdHieb= ? " & strSQLFilter & ")" & _
                        " GROUP BY M6Modellbaum.IdKollektiv, M6Modellbaum.IdBa;"

        ''--UPDATE clsDB 03.12/2010
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        ' strSQLFilter is pasted raw inside the WHERE parentheses after "IdHieb = ?". It must
        ' therefore be empty or start with its own " AND ...", unlike the filters of the methods
        ' below, which add the AND themselves.
        odbcDataCommand.Connection = cnnDbWork '//UPDATE clsDB 03.12/2010
        odbcDataCommand.CommandText = strSQL

        ''--UPDATE 24.11.2010
        '-----------------------------------------------------
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        odbcDataParameter.SourceColumn = "IDHieb"
        odbcDataParameter.Value = intIdHieb

        'Create DataReader
        odbcDataReader = odbcDataCommand.ExecuteReader()

        If odbcDataReader.HasRows Then
            Do While odbcDataReader.Read()
                ' Each Read is one group; the columns are not inspected.
                intAnzBA += 1
            Loop
        End If
        'Close objects and release memory
        If Not odbcDataReader Is Nothing Then
            If Not odbcDataReader.IsClosed Then
                odbcDataReader.Close()
            End If
            odbcDataReader = Nothing
        End If
        If Not odbcDataParameter Is Nothing Then
            odbcDataParameter = Nothing
        End If

        If Not odbcDataCommand Is Nothing Then odbcDataCommand = Nothing

        ' Zero is returned when the Hieb has no joined model trees.
        GetM6ModellbaumAnzahlBA = intAnzBA

    End Function

    ''' <summary>
    ''' Fills parallel arrays with one entry per species (IdBa) for the filtered model trees of a
    ''' Hieb. The arrays are indexed from 0 in result order and must already be large enough; a row
    ''' beyond the array bound throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared Sub ReadModellbaumForStueckmasseI(ByVal intIdHieb As Integer, _
                                                    ByVal strSQLFilter As String, _
                                                    ByRef shtIdBA() As Short, _
                                                    ByRef SortVol_mitNvD_EfmoR() As Single, _
                                                    ByRef SortVol_ohneNvD_EfmoR() As Single, _
                                                    ByRef SortVol_ohneNvD_EfmmR() As Single, _
                                                    ByRef SumBHD() As Single, _
                                                    ByRef Anzahl() As Short)

        Dim odbcDataCommand As New OleDbCommand
        Dim strSQL As String
        Dim odbcDataReader As OleDbDataReader
        Dim odbcDataParameter As New OleDbParameter

        ' SumBHD is the count-weighted diameter total Sum(M2_Anzahl*M2_Bhd_cmmR). Dividing it by
        ' SumAnzahl gives a mean diameter per tree: 3 trees at 30 cm and 2 at 40 cm give 90+80=170
        ' and 5, so 34 cm. The filter follows the same raw " AND ..." rule as
        ' GetM6ModellbaumAnzahlBA.
        strSQL = "SELECT M6Modellbaum.IdBa, " & _
                   "Sum(M6Modellbaum.SortVol_mitNvD_EfmoR) AS SumSortVol_mitNvD_EfmoR, " & _
                   "Sum(M6Modellbaum.SortVol_ohneNvD_EfmoR) AS SumSortVol_ohneNvD_EfmoR, " & _
                   "Sum(M6Modellbaum.SortVol_ohneNvD_EfmmR) AS SumSortVol_ohneNvD_EfmmR, " & _
                   "Sum([M2_Anzahl]*[M2_Bhd_cmmR]) AS SumBHD, " & _
                   "Sum([M2_Anzahl]) AS SumAnzahl " & _
                   "FROM M6Modellbaum INNER JOIN M3Modellbaum " & _
                  " ON (M6Modellbaum.BaumNr = M3Modellbaum.Id) " & _
                  " AND (M6Modellbaum.IdKollektiv = M3Modellbaum.IDKollektiv) " & _
                  " AND (M6Modellbaum.IdBa = M3Modellbaum.IDBa) " & _
                  " AND (M6Modellbaum.IdHieb = M3Modellbaum.IDHieb)" & _
                  " WHERE (M6Modellbaum.IdHieb= ? " & strSQLFilter & ")" & _
                " GROUP BY M6Modellbaum.IdBa;"
        ''--UPDATE clsDB 03.12/2010
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        odbcDataCommand.Connection = cnnDbWork '//UPDATE clsDB 03.12/2010
        odbcDataCommand.CommandText = strSQL

        ''--UPDATE 24.11.2010
        '-----------------------------------------------------
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        odbcDataParameter.SourceColumn = "IDHieb"
        odbcDataParameter.Value = intIdHieb

        ''--UPDATE clsDB 03.12/2010
        odbcDataReader = odbcDataCommand.ExecuteReader()

        ' intCounter is the shared index into every output array, so entry i of each array belongs
        ' to the species in shtIdBA(i). GetM6ModellbaumAnzahlBA with the same filter yields at
        ' least this many rows, because grouping by (IdKollektiv, IdBa) gives at least as many
        ' groups as IdBa alone.
        Dim intCounter As Integer = 0
        If odbcDataReader.HasRows Then
            Do While odbcDataReader.Read()
                ' A NULL aggregate leaves that array element as the caller had it. GetValue
                ' returns an Object that Option Strict Off converts implicitly to the element
                ' type.
                If Not odbcDataReader.IsDBNull(0) Then _
                        shtIdBA(intCounter) = odbcDataReader.GetValue(0)
                If Not odbcDataReader.IsDBNull(1) Then _
                        SortVol_mitNvD_EfmoR(intCounter) = odbcDataReader.GetValue(1)
                If Not odbcDataReader.IsDBNull(2) Then _
                        SortVol_ohneNvD_EfmoR(intCounter) = odbcDataReader.GetValue(2)
                If Not odbcDataReader.IsDBNull(3) Then _
                       SortVol_ohneNvD_EfmmR(intCounter) = odbcDataReader.GetValue(3)
                If Not odbcDataReader.IsDBNull(4) Then _
                       SumBHD(intCounter) = odbcDataReader.GetValue(4)
                If Not odbcDataReader.IsDBNull(5) Then _
                       Anzahl(intCounter) = odbcDataReader.GetValue(5)
                ' The counter advances even when columns were NULL, which keeps the arrays aligned
                ' by row.
                intCounter += 1
            Loop
        End If
        'Close objects and release memory
        If Not odbcDataReader Is Nothing Then
            If Not odbcDataReader.IsClosed Then
                odbcDataReader.Close()
            End If
            odbcDataReader = Nothing
        End If
        If Not odbcDataParameter Is Nothing Then
            odbcDataParameter = Nothing
        End If
        If Not odbcDataCommand Is Nothing Then odbcDataCommand = Nothing
    End Sub
    ''' <summary>
    ''' Collects per-species totals only for model trees flagged as long wood
    ''' (M6Modellbaum.XHolzLang true): tree count, mean diameter and merchantable volume. The
    ''' results are appended to the caller's ArrayLists, which are not cleared first.
    ''' </summary>
    Public Shared Sub ReadModellbaumForStueckmasseII(ByVal intIdHieb As Integer, _
                                                   ByVal strSQLBAFilter As String, _
                                                   ByRef alIdBA As ArrayList, _
                                                   ByRef alAnzahlXlang As ArrayList, _
                                                   ByRef alAvgBHD As ArrayList, _
                                                   ByRef alVolDerb_EfmoR As ArrayList)


        Dim strSQL As String
        Dim odbcDataCommand As New OleDbCommand
        Dim odbcDataReader As OleDbDataReader
        Dim odbcDataParameter As New OleDbParameter

        ' strSQLBAFilter is a bare condition here, and this wraps it as "AND (...)". A blank or
        ' whitespace-only filter adds nothing, but a filter that already starts with AND would
        ' produce "AND (AND ...)".
        If Not strSQLBAFilter.Trim = String.Empty Then
            strSQLBAFilter = "AND (" & strSQLBAFilter & " )"
        End If

        'UPDATE clsDB 03.12.2010 : odbc "& #" ->OleDb "? '
        'UPDATE clsDB 07.12/2010
        '--------------------------
        strSQL = "SELECT M3Modellbaum.IDBa, " & _
                   "Sum(M3Modellbaum.M2_Anzahl) AS SummevonM2_Anzahl, " & _
                   "Avg(M3Modellbaum.M2_Bhd_cmmR) AS MittelwertvonM2_Bhd_cmmR, " & _
                   "Sum(M6Modellbaum.SumVolDerb_EfmoR) AS SummevonSumVolDerb_EfmoR " & _
                   "FROM M3Modellbaum INNER JOIN M6Modellbaum ON (M3Modellbaum.Id = M6Modellbaum.BaumNr) " & _
                   "AND (M3Modellbaum.IDKollektiv = M6Modellbaum.IDKollektiv) " & _
                   " AND (M3Modellbaum.IDBa = M6Modellbaum.IDBa) " & _
                   " AND (M3Modellbaum.IDHieb = M6Modellbaum.IDHieb)" & _
                   " WHERE ((M3Modellbaum.IDHieb = ? ) AND (M6Modellbaum.XHolzLang = " & CStr(intTrue_WORK) & ") " & strSQLBAFilter & ") GROUP BY M3Modellbaum.IDBa;"
        ' The true value is inlined as text from intTrue_WORK, so that field decides which rows
        ' count as long wood. Avg(M2_Bhd_cmmR) averages over joined rows and is not weighted by
        ' M2_Anzahl.
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        ''--UPDATE clsDB 03.12/2010
        odbcDataCommand.Connection = cnnDbWork '//UPDATE clsDB 03.12/2010
        odbcDataCommand.CommandText = strSQL

        ''--UPDATE 24.11.2010
        '-----------------------------------------------------
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        odbcDataParameter.SourceColumn = "IDHieb"
        odbcDataParameter.Value = intIdHieb

        odbcDataReader = odbcDataCommand.ExecuteReader()

        Dim intCounter As Integer = 0
        If odbcDataReader.HasRows Then
            Do While odbcDataReader.Read()
                ' Each list receives a value only when its column is not NULL, so the four lists
                ' stay index-aligned only while no aggregate in a row is NULL.
                If Not odbcDataReader.IsDBNull(0) Then _
                        alIdBA.Add(odbcDataReader.GetValue(0))
                If Not odbcDataReader.IsDBNull(1) Then _
                        alAnzahlXlang.Add(odbcDataReader.GetValue(1))
                If Not odbcDataReader.IsDBNull(2) Then _
                       alAvgBHD.Add(odbcDataReader.GetValue(2))
                If Not odbcDataReader.IsDBNull(3) Then _
                      alVolDerb_EfmoR.Add(odbcDataReader.GetValue(3))
                intCounter += 1
            Loop
        End If

        'Close objects and release memory
        If Not odbcDataReader Is Nothing Then
            If Not odbcDataReader.IsClosed Then
                odbcDataReader.Close()
            End If
            odbcDataReader = Nothing
        End If
        If Not odbcDataParameter Is Nothing Then
            odbcDataParameter = Nothing
        End If
        If Not odbcDataCommand Is Nothing Then odbcDataCommand = Nothing

    End Sub

    ''' <summary>
    ''' StückmasseI, PersonalleistungstabelleIIA, IIB 
    ''' Gibt die Summe der Sortenaufbach Stammzahl. Gruppiert nach "IdBaumfallOderKranLaenge". 
    ''' Wenn sqlFilter gesetzt kann bzw. wurde die Summe anhand der gegeben Kriterien ermittelt 
    ''' </summary>
    ''' <param name="intIDHieb">OJE</param>
    ''' <param name="shtIDBaumart">als Parameter des SQL</param>
    ''' <param name="shtIdBaumfallOderKranLaenge">als Parameter des SQL</param>
    ''' <param name="sqlFilter">als Filter des SQL-Statements</param>
    ''' <param name="Anzahl">Return:SummevonBaumAnzahl </param>
    ''' <param name="SortenVolumenOhneNvD_EfmoR">Return: SummevonSortVol_ohneNvD_EfmoR</param>
    ''' <remarks></remarks>
    Public Shared Sub ReadM6ModellbaumKSV(ByVal intIDHieb As Integer, _
                                          ByVal shtIDBaumart As Short, _
                                          ByVal sqlFilter As String, _
                                          ByVal shtIdBaumfallOderKranLaenge As Short, _
                                          ByRef Anzahl As Integer, _
                                          ByRef SortenVolumenOhneNvD_EfmoR As Single)

        ' Sums tree count and sorted volume (without NvD, EfmoR) in M6Modellbaum for one Hieb,
        ' species and IdBaumfallOderKranLaenge value, optionally narrowed by sqlFilter. No join is
        ' involved.
        Dim odbcDataCommand As New OleDbCommand
        Dim strSQL As String
        Dim odbcDataReader As OleDbDataReader
        Dim odbcDataParameter As New OleDbParameter
        ' As in ReadModellbaumForStueckmasseII, a non-blank filter is a bare condition that gets
        ' wrapped into "AND (...)".
        If Not sqlFilter.Trim = String.Empty Then sqlFilter = "AND (" & sqlFilter & " )"

        ' An aggregate query without GROUP BY returns exactly one row even when nothing matches.
        ' In that case both sums are NULL and the ByRef outputs keep the values the caller passed
        ' in.
        strSQL = "SELECT  Sum(M6Modellbaum.BaumAnzahl) AS SummevonBaumAnzahl, " & _
                          "Sum(M6Modellbaum.SortVol_ohneNvD_EfmoR) AS SummevonSortVol_ohneNvD_EfmoR " & _
                  "FROM M6Modellbaum " & _
                  "WHERE ((M6Modellbaum.IdHieb = ? ) " & _
                         " AND (M6Modellbaum.IdBa = ? ) " & _
                         " AND (M6Modellbaum.IdBaumfallOderKranLaenge = ? ) " & _
                         sqlFilter & _
                        ") ;"
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        odbcDataCommand.Connection = cnnDbWork '//UPDATE clsDB 03.12/2010
        odbcDataCommand.CommandText = strSQL

        ''--UPDATE 24.11.2010
        '-----------------------------------------------------
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        odbcDataParameter.SourceColumn = "IDHieb"
        odbcDataParameter.Value = intIDHieb

        ' The three Add calls follow the placeholder order IdHieb, IdBa, IdBaumfallOderKranLaenge;
        ' swapping any of them silently filters on the wrong column.
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        odbcDataParameter.SourceColumn = "IDBa"
        odbcDataParameter.Value = shtIDBaumart

        odbcDataParameter = odbcDataCommand.Parameters.Add("@IdBaumfallOderKranLaenge", OleDbType.SmallInt)
        odbcDataParameter.SourceColumn = "IdBaumfallOderKranLaenge"
        odbcDataParameter.Value = shtIdBaumfallOderKranLaenge

        odbcDataReader = odbcDataCommand.ExecuteReader()

        If odbcDataReader.HasRows Then

            ' Only the single aggregate row is read.
            Call odbcDataReader.Read()

            ' GetValue returns an Object that is converted implicitly to Integer for Anzahl and to
            ' Single for the volume.
            If Not odbcDataReader.IsDBNull(0) Then _
              Anzahl = odbcDataReader.GetValue(0)

            If Not odbcDataReader.IsDBNull(1) Then _
               SortenVolumenOhneNvD_EfmoR = odbcDataReader.GetValue(1)

        End If
        'Close objects and release memory
        If Not odbcDataReader Is Nothing Then
            If Not odbcDataReader.IsClosed Then
                odbcDataReader.Close()
            End If
            odbcDataReader = Nothing
        End If

        If Not odbcDataCommand Is Nothing Then odbcDataCommand = Nothing

    End Sub

    ''' <summary>
    ''' Gives one total over all matching species for long-wood model trees: tree count, mean
    ''' diameter and merchantable volume. It is the ungrouped counterpart of
    ''' ReadModellbaumForStueckmasseII, and NULL results leave the caller's values unchanged.
    ''' </summary>
    Public Shared Sub ReadModellbaumForStueckmasseIII(ByVal intIdHieb As Integer, _
                                                    ByVal strSQLBAFilter As String, _
                                                    ByRef sngAnzahlXlang As Single, _
                                                    ByRef sngAvgBHD As Single, _
                                                    ByRef sngVolDerb_EfmoR As Single)

        Dim odbcDataCommand As New OleDbCommand
        Dim strSQL As String
        Dim odbcDataReader As OleDbDataReader
        Dim odbcDataParameter As New OleDbParameter

        If Not strSQLBAFilter.Trim = String.Empty Then
            strSQLBAFilter = "AND (" & strSQLBAFilter & " )"
        End If

        'UPDATE clsDB 03.12.2010 : odbc "& #" ->OleDb "? '
        'UPDATE clsDB 07.12/2010
        '----------------------------------
        strSQL = "SELECT Sum(M3Modellbaum.M2_Anzahl) AS SummevonM2_Anzahl, " & _
                   "Avg(M3Modellbaum.M2_Bhd_cmmR) AS MittelwertvonM2_Bhd_cmmR, " & _
                   "Sum(M6Modellbaum.SumVolDerb_EfmoR) AS SummevonSumVolDerb_EfmoR " & _
                   "FROM M3Modellbaum INNER JOIN M6Modellbaum ON (M3Modellbaum.Id = M6Modellbaum.BaumNr) " & _
                   "AND (M3Modellbaum.IDKollektiv = M6Modellbaum.IDKollektiv) " & _
                   " AND (M3Modellbaum.IDBa = M6Modellbaum.IDBa) " & _
                   " AND (M3Modellbaum.IDHieb = M6Modellbaum.IDHieb)" & _
                   " WHERE ((M3Modellbaum.IDHieb = ?) And (M3Modellbaum.M3_Xlang = " & CStr(intTrue_WORK) & ") " & strSQLBAFilter & ") ;"

        ' Unlike ReadModellbaumForStueckmasseII, the long-wood test here uses
        ' M3Modellbaum.M3_Xlang rather than M6Modellbaum.XHolzLang, so the two methods can select
        ' different trees.
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        odbcDataCommand.Connection = cnnDbWork '//UPDATE clsDB 03.12/2010
        odbcDataCommand.CommandText = strSQL

        ''--UPDATE 24.11.2010
        '-----------------------------------------------------
        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        odbcDataParameter.SourceColumn = "IDHieb"
        odbcDataParameter.Value = intIdHieb

        odbcDataReader = odbcDataCommand.ExecuteReader()

        If odbcDataReader.HasRows Then
            ' The single aggregate row always exists, so HasRows is true even for an empty
            ' selection; NULL checks then decide what is copied.
            Call odbcDataReader.Read()
            If Not odbcDataReader.IsDBNull(0) Then _
                    sngAnzahlXlang = odbcDataReader.GetValue(0)
            If Not odbcDataReader.IsDBNull(1) Then _
                    sngAvgBHD = odbcDataReader.GetValue(1)
            If Not odbcDataReader.IsDBNull(2) Then _
                   sngVolDerb_EfmoR = odbcDataReader.GetValue(2)
        End If

        'Close objects and release memory
        If Not odbcDataReader Is Nothing Then
            If Not odbcDataReader.IsClosed Then
                odbcDataReader.Close()
            End If
            odbcDataReader = Nothing
        End If
        If Not odbcDataParameter Is Nothing Then
            odbcDataParameter = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Upserts the M6StueckMasse row keyed by IDTeilarbeit and BaumartID from oStm. If such a row
    ''' exists, the first one is edited; otherwise a new row is created. Values of -1 (or an empty
    ''' SortimentName) are stored as NULL, and Booleans as intTrue_WORK/intFalse_WORK.
    ''' </summary>
    Public Shared Sub InsertEditRecordStueckmasse(ByVal oStm As clsM6.clsStueckmasse)

        Dim odbcDataParameter As New OleDbParameter
        Dim strSQL As String
        Dim odbcDataAdapter As OleDbDataAdapter
        Dim odbcDataCommand As OleDbCommand
        Dim odbcDataRow As DataRow
        Dim odbcCommandBuilder As New OleDbCommandBuilder
        Dim oDataSet As DataSet

        ' Fill is only attempted below if this open succeeded, so a failed open leaves nothing
        ' written.
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        'Datenbankzugriff herstellen
        strSQL = "SELECT M6Stueckmasse.IDStueckmasse, M6Stueckmasse.IDTeilarbeit, M6Stueckmasse.LosNrID, M6Stueckmasse.NbLb, M6Stueckmasse.BaumartID, M6Stueckmasse.BaumartName, " & _
                 "M6Stueckmasse.HksSorteID, M6Stueckmasse.HksSorteName, M6Stueckmasse.SortimentName, M6Stueckmasse.BHD_cmmR, M6Stueckmasse.Stueckzahl, M6Stueckmasse.VolumenVerwertet_EfmoR, " & _
                 "M6Stueckmasse.VolumenBaum_EfmoR, M6Stueckmasse.VolumenBaum_EfmmR, M6Stueckmasse.VolumenSorten_EfmoR, M6Stueckmasse.BHDXlang_cmmR, M6Stueckmasse.StueckzahlXlang, " & _
                 "M6Stueckmasse.VolumenBaumXlang_EfmoR, M6Stueckmasse.Kurzholz, M6Stueckmasse.Vermessen, M6Stueckmasse.VolumenVerwertet_EfmmR, " & _
                 "M6Stueckmasse.VolumenEnergieholz_SrmmR, M6Stueckmasse.IDEHBezug, M6Stueckmasse.SortenvolumenFlag, M6Stueckmasse.AktMasseFlag, M6Stueckmasse.Datenstand FROM M6StueckMasse " & _
                 "WHERE IDTeilarbeit = ? AND BaumartID = ? ;"

        ' The selected columns include IDStueckmasse, which the command builder needs as a key to
        ' generate UPDATE statements for an existing row.
        odbcDataCommand = New OleDbCommand(strSQL, cnnDbWork)

        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        odbcDataParameter.SourceColumn = "IDTeilarbeit"
        odbcDataParameter.Value = oStm.IDTeilarbeit


        odbcDataParameter = odbcDataCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        odbcDataParameter.SourceColumn = "IDBa"
        odbcDataParameter.Value = oStm.BaumartID

        ' The parameterised SELECT becomes the adapter's SelectCommand. The command builder
        ' derives its INSERT and UPDATE commands from that SELECT.
        odbcDataAdapter = New OleDbDataAdapter(odbcDataCommand)
        oDataSet = New DataSet

        If cnnDbWork.State = ConnectionState.Open Then
            oDataSet.Clear()
            odbcDataAdapter.Fill(oDataSet, "M6StueckMasse")
            ' Fill leaves an already-open connection open, so it is closed explicitly here. Update
            ' later opens and closes it again by itself.
            cnnDbWork.Close()

            'Neuen Datensatz erstellen, falls Daten nicht vorhanden sind
            odbcCommandBuilder = New OleDbCommandBuilder(odbcDataAdapter) 'M18.02.2011
            ' No rows means insert a new detached row; otherwise only the first matching row is
            ' edited, inside BeginEdit/EndEdit.
            If oDataSet.Tables("M6StueckMasse").Rows.Count <= 0 Then
                odbcDataRow = oDataSet.Tables("M6StueckMasse").NewRow
            Else
                odbcDataRow = oDataSet.Tables("M6StueckMasse").Rows(0)
                odbcDataRow.BeginEdit()
            End If

            With oStm
                odbcDataRow.Item("IDTeilarbeit") = .IDTeilarbeit
                ' IIf returns Object and evaluates both branches. The -1 test maps "not set" to
                ' DBNull.Value.
                odbcDataRow.Item("LosNrID") = IIf(.LosNrID = -1, DBNull.Value, .LosNrID)
                odbcDataRow.Item("NbLb") = IIf(.NbLb = -1, DBNull.Value, .NbLb)
                odbcDataRow.Item("BaumartID") = .BaumartID
                odbcDataRow.Item("BaumartName") = FnGetBaumartName(.BaumartID, strSprache)
                odbcDataRow.Item("HksSorteID") = IIf(.HksSorteID = -1, DBNull.Value, .HksSorteID)
                ' Because IIf evaluates both arguments, FnGetHksSorteName is called even when
                ' HksSorteID is -1; only the result is replaced by NULL.
                odbcDataRow.Item("HksSorteName") = IIf(.HksSorteID = -1, DBNull.Value, FnGetHksSorteName(.HksSorteID))
                odbcDataRow.Item("SortimentName") = IIf(.SortimentName = String.Empty, DBNull.Value, .SortimentName)
                ' DataRow column lookup is case-insensitive when no exact-case match exists, so
                ' "Bhd_cmmR" and "SortenVolumenFlag" reach the BHD_cmmR and SortenvolumenFlag
                ' columns of the SELECT.
                odbcDataRow.Item("Bhd_cmmR") = IIf(.BHD_cmmR = -1, DBNull.Value, .BHD_cmmR)
                odbcDataRow.Item("Stueckzahl") = IIf(.Stueckzahl = -1, DBNull.Value, .Stueckzahl)
                odbcDataRow.Item("VolumenVerwertet_EfmoR") = IIf(.VolumenVerwertet_EfmoR = -1, DBNull.Value, .VolumenVerwertet_EfmoR)
                odbcDataRow.Item("VolumenVerwertet_EfmmR") = IIf(.VolumenVerwertet_EfmmR = -1, DBNull.Value, .VolumenVerwertet_EfmmR)
                odbcDataRow.Item("VolumenEnergieholz_SrmmR") = IIf(.VolumenEnergieholz_SrmmR = -1, DBNull.Value, .VolumenEnergieholz_SrmmR)
                odbcDataRow.Item("VolumenBaum_EfmoR") = IIf(.VolumenBaum_EfmoR = -1, DBNull.Value, .VolumenBaum_EfmoR)
                odbcDataRow.Item("VolumenBaum_EfmmR") = IIf(.VolumenBaum_EfmmR = -1, DBNull.Value, .VolumenBaum_EfmmR)
                ' A value of -1 both stores NULL here and, through the rule below, clears
                ' SortenVolumenFlag. A value of 0 stores 0 and sets the flag to intTrue_WORK.
                odbcDataRow.Item("VolumenSorten_EfmoR") = IIf(.VolumenSorten_EfmoR = -1, DBNull.Value, .VolumenSorten_EfmoR)
                odbcDataRow.Item("BHDXlang_cmmR") = IIf(.XlangBHD_cmmR = -1, DBNull.Value, .XlangBHD_cmmR)
                odbcDataRow.Item("StueckzahlXlang") = IIf(.XlangStueckzahl = -1, DBNull.Value, .XlangStueckzahl)
                odbcDataRow.Item("VolumenBaumXlang_EfmoR") = IIf(.XlangVolumenBaum_EfmoR = -1, DBNull.Value, .XlangVolumenBaum_EfmoR)
                ' Booleans are written as the work database's numeric true/false values rather
                ' than as .NET Booleans.
                odbcDataRow.Item("Kurzholz") = IIf(.Kurzholz = True, intTrue_WORK, intFalse_WORK)
                odbcDataRow.Item("Vermessen") = IIf(.Vermessen = True, intTrue_WORK, intFalse_WORK)
                odbcDataRow.Item("IDEHBezug") = IIf(.IDEinheitBezug = -1, DBNull.Value, .IDEinheitBezug)

                'UPDATE 05.05.2011
                '------------------------------------------------------------------
                'Das Flag SortenVolumenFlag darf nur gesetzt werden, wenn VolumenSorten_EfmoR gesetzt (größer -1) ist
                odbcDataRow.Item("SortenVolumenFlag") = IIf(.VolumenSorten_EfmoR > -1, intTrue_WORK, intFalse_WORK)

                odbcDataRow.Item("AktMasseFlag") = IIf(.AktMasseFlag = True, intTrue_WORK, intFalse_WORK) ' clsDB 21.06.2013 
                odbcDataRow.Item("Datenstand") = Date.Now
            End With

            ' The row count has not changed since the earlier check, so this takes the same
            ' insert/edit branch chosen above.
            If oDataSet.Tables("M6StueckMasse").Rows.Count <= 0 Then
                oDataSet.Tables("M6StueckMasse").Rows.Add(odbcDataRow)
            Else
                odbcDataRow.EndEdit()
            End If
            ' Update sends the single added or modified row through the builder-generated INSERT
            ' or UPDATE command.
            odbcDataAdapter.Update(oDataSet, "M6StueckMasse")
        End If
        ' Setting the locals to Nothing only drops the references; the adapter and command are not
        ' disposed here.
        If Not odbcCommandBuilder Is Nothing Then
            odbcCommandBuilder = Nothing
        End If
        If Not odbcDataAdapter Is Nothing Then
            odbcDataAdapter = Nothing
        End If
        If Not oDataSet Is Nothing Then
            oDataSet = Nothing
        End If

    End Sub
#End Region
#End Region

End Class
'EOF
