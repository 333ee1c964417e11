' Reads fixed lookup values from the shared OleDb connections: base time rows per level,
' tree-species mappings, tariff time and cost values, display names, thresholds and volume sums.
' Every method follows the same pattern: it opens cnnDbHieb or cnnDbWork only if it is closed,
' builds a command with positional "?" parameters, reads the rows into a local result and closes
' the reader. No method closes the connection, so later calls reuse the open one. Most lookups
' loop over every matching row, so the last row read decides the result. When nothing matches,
' they fall back to a default such as -1, 0, an empty string, 7 or the caller's own values.
Imports System.Data.OleDb

Partial Public Class clsDB

    '--------------------------------------------------------------------------------------------------------------
    'Procedure   : GetWINDGrundzeiten 
    'Description : Ermitteln der Grunzeit der Motormanuellen Fällung 
    'Changes     : - 16.09.2017: Neu
    '--------------------------------------------------------------------------------------------------------------
    Public Shared Function GetWINDGrundzeiten(ByVal NbLbID As Short,
                                      ByVal TarifNr As Short,
                                      ByVal ArbMSNr As Short) As Single()
        Dim Zeiten() As Single
        Dim strSQL As String
        Dim intI As Integer
        ' The 16 array slots, indexes 0 to 15, map in order to columns Stufe01 to Stufe16 of the
        ' SELECT. The constant must stay equal to the number of selected columns, or the loop
        ' reads too few columns or an index that does not exist.
        Const cintAnzahlStufen As Integer = 16
        ReDim Zeiten(cintAnzahlStufen - 1)

        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim XReader As OleDbDataReader

        ' The three "?" marks are filled by position, not by name. The parameters below must be
        ' added in the same order (NbLb, TarifNr, ArbMSNr) as the marks appear here.
        strSQL = "SELECT Stufe01, Stufe02, Stufe03, Stufe04, Stufe05, Stufe06, Stufe07, " &
                 "Stufe08, Stufe09, Stufe10, Stufe11, Stufe12, Stufe13, " &
                 "Stufe14, Stufe15, Stufe16 " &
                 "FROM Def1TarifTabWIND " &
                 "WHERE NbLb = ? " &
                  " AND TarifNr = ? " &
                  " AND ArbMSNr = ? "

        ' The shared connection is opened only when it is Closed and is deliberately left open on
        ' return. Later lookups in this class reuse it without reopening.
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        ' OleDb matches parameters to "?" marks by the order they are added, so the "@" names and
        ' SourceColumn values do not decide the binding. Reordering these three blocks would
        ' silently swap the key values.
        odpParameter = odtCmd.Parameters.Add("@NbLb", OleDbType.SmallInt)
        odpParameter.SourceColumn = "NbLb"
        odpParameter.Value = NbLbID

        odpParameter = odtCmd.Parameters.Add("@TarifNr", OleDbType.SmallInt)
        odpParameter.SourceColumn = "TarifNr"
        odpParameter.Value = TarifNr

        odpParameter = odtCmd.Parameters.Add("@ArbMSNr", OleDbType.SmallInt)
        odpParameter.SourceColumn = "ArbMSNr"
        odpParameter.Value = ArbMSNr

        XReader = odtCmd.ExecuteReader
        ' Only the first matching row is read, even if several rows share the same three keys. A
        ' NULL level column leaves its slot at the Single default 0, so a row with Stufe03 NULL
        ' returns 0 at index 2.
        If XReader.HasRows Then
            XReader.Read()
            For intI = 0 To cintAnzahlStufen - 1
                If XReader.IsDBNull(intI) = False Then Zeiten(intI) = CSng(XReader.GetValue(intI))
            Next
        Else
            ' When no row matches, the method returns Nothing instead of an array, so callers must
            ' check for Nothing before indexing. GetMGVGrundzeit behaves differently and returns
            ' zeros in that case.
            Zeiten = Nothing
        End If
        ' The reader is closed before returning so the shared connection is free for the next
        ' command. The assignments to Nothing only drop the local references.
        If XReader.IsClosed = False Then XReader.Close()
        If XReader IsNot Nothing Then XReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return Zeiten
    End Function

    '--------------------------------------------------------------------------------------------------------------
    'Procedure   : GetMGVGrundzeit 
    'Description : Ermitteln der Grunzeit der BrennnSchneid 
    'Changes     : - 07.02.2020: Fällporzedur und Beinchenverbauch in MGV gemacht
    '                            neue Fkt GetMGVGrundzeit 
    '--------------------------------------------------------------------------------------------------------------
    Public Shared Function GetMGVGrundzeit(ByVal NbLbID As Short,
                                      ByVal TarifNr As Short,
                                      ByVal ArbMSNr As Short,
                                      ByVal EntfStufe As Short) As Single()
        Dim Zeiten() As Single
        Dim strSQL As String
        Dim intI As Integer
        ' The same pattern as GetWINDGrundzeiten but over 25 level columns, Stufe01 to Stufe25,
        ' mapped to indexes 0 to 24. The constant must match the column count in the SELECT below.
        Const cintAnzahlStufen As Integer = 25
        ReDim Zeiten(cintAnzahlStufen - 1)

        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim XReader As OleDbDataReader

        ' This query adds a fourth key, EntfStufe. The parameter for it is added last so that it
        ' binds to the fourth "?" mark.
        strSQL = "SELECT Stufe01, Stufe02, Stufe03, Stufe04, Stufe05, Stufe06, Stufe07, " &
                                            "Stufe08, Stufe09, Stufe10, Stufe11, Stufe12, Stufe13, " &
                                            "Stufe14, Stufe15, Stufe16, Stufe17, Stufe18, Stufe19, Stufe20, Stufe21, Stufe22, Stufe23, Stufe24, Stufe25 " &
                                            "FROM Def1TarifTabMGV " &
                                            "WHERE NbLb = ? " &
                                             " AND TarifNr = ? " &
                                             " AND ArbMSNr = ? " &
                                             " AND EntfStufe = ? ;"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@NbLb", OleDbType.SmallInt)
        odpParameter.SourceColumn = "NbLb"
        odpParameter.Value = NbLbID

        odpParameter = odtCmd.Parameters.Add("@TarifNr", OleDbType.SmallInt)
        odpParameter.SourceColumn = "TarifNr"
        odpParameter.Value = TarifNr

        odpParameter = odtCmd.Parameters.Add("@ArbMSNr", OleDbType.SmallInt)
        odpParameter.SourceColumn = "ArbMSNr"
        odpParameter.Value = ArbMSNr

        odpParameter = odtCmd.Parameters.Add("@EntfStufe", OleDbType.SmallInt)
        odpParameter.SourceColumn = "EntfStufe"
        odpParameter.Value = EntfStufe

        XReader = odtCmd.ExecuteReader
        ' Without a matching row the pre-sized array is returned unchanged, as 25 zeros rather
        ' than Nothing. Callers cannot tell "no row" apart from a row whose values are all zero or
        ' NULL.
        If XReader.HasRows Then
            XReader.Read()
            For intI = 0 To cintAnzahlStufen - 1
                If XReader.IsDBNull(intI) = False Then Zeiten(intI) = CSng(XReader.GetValue(intI))
            Next
        End If
        If XReader.IsClosed = False Then XReader.Close()
        If XReader IsNot Nothing Then XReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return Zeiten
    End Function

    ''' <summary>
    ''' Returns the EST2 value of Def1BaZuordnung for the species key. The result is -1 when no row
    ''' exists or the column is NULL, so -1 works as the "not found" marker for callers.
    ''' </summary>
    Public Shared Function FnGetBaumartEST2(ByVal shtIDBa As Short) As Short

        Dim strSQL As String
        Dim shtID As Short = -1
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT EST2 " &
                 "FROM Def1BaZuordnung " &
                 "WHERE IDBa = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDBa", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDBa"
        odpParameter.Value = shtIDBa

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            ' Every row read overwrites shtID, so if IDBa were stored more than once the last row
            ' returned would win. A NULL value in that last row keeps the value from an earlier
            ' row, or -1.
            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtID = CType(odrReader.GetValue(0), Short)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return shtID

    End Function

    ''' <summary>
    ''' The same lookup as FnGetBaumartEST2 but for the Hoehenstufe column. It uses the same -1
    ''' fallback when no row exists or the value is NULL.
    ''' </summary>
    Public Shared Function FnGetBaumartHoehenstufe(ByVal shtIDBa As Short) As Short

        Dim strSQL As String
        Dim shtID As Short = -1
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT Hoehenstufe " &
                 "FROM Def1BaZuordnung " &
                 "WHERE IDBa = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDBa", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDBa"
        odpParameter.Value = shtIDBa

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtID = CType(odrReader.GetValue(0), Short)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return shtID

    End Function


    ''' <summary>
    ''' Reads NbLb for a species, with -1 when no row exists or the value is NULL. CType converts
    ''' whatever numeric type the provider returns.
    ''' </summary>
    Public Shared Function FnGetBaumartNbLb(ByVal shtIDBa As Short) As Short

        Dim strSQL As String
        Dim shtID As Short = -1
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT NbLb " &
                 "FROM Def1BaZuordnung " &
                 "WHERE IDBa = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDBa", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDBa"
        odpParameter.Value = shtIDBa

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtID = CType(odrReader.GetValue(0), Short)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return shtID

    End Function


    ''' <summary>
    ''' Reads the same NbLb column as FnGetBaumartNbLb, but shtID has no initial value, so a missing
    ''' row or NULL gives 0 instead of -1. GetInt16 also requires the column to arrive as a 16-bit
    ''' integer, whereas FnGetBaumartNbLb converts through CType.
    ''' </summary>
    Public Shared Function FnGetNbLbCode(ByVal shtIDBa As Short) As Short

        Dim strSQL As String
        Dim shtID As Short
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT NbLb " &
                 "FROM Def1BaZuordnung " &
                 "WHERE IDBa = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDBa", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDBa"
        odpParameter.Value = shtIDBa

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtID = CType(odrReader.GetInt16(0), Short)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return shtID

    End Function


    ''' <summary>
    ''' Counts how many different species occur in the work database's M6Modellbaum for one harvest.
    ''' It runs against cnnDbWork, not cnnDbHieb. Anzahl starts at the Short default 0, which is
    ''' also the result when no rows exist.
    ''' </summary>
    Public Shared Function FnGetAnzahlBaumartenM6(ByVal intIdHieb As Short) As Short

        Dim strSQL As String
        Dim Anzahl As Short
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT DISTINCT M6Modellbaum.IdBa " &
                 "FROM M6Modellbaum " &
                 "WHERE (M6Modellbaum.IdHieb= ? );"


        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()
        odtCmd.Connection = cnnDbWork
        odtCmd.CommandText = strSQL

        ' The Short argument is bound as OleDbType.Integer. Its value is widened and fits without
        ' loss.
        odpParameter = odtCmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        odpParameter.SourceColumn = "IDHieb"
        odpParameter.Value = intIdHieb

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            Anzahl = 0
            ' Because of SELECT DISTINCT, each row is one species. Stored IdBa values 1, 1 and 3
            ' give two rows and Anzahl = 2. A NULL IdBa still forms its own distinct row and is
            ' counted.
            While odrReader.Read
                Anzahl += 1
                If odrReader.IsDBNull(0) = False Then
                    Dim YY As Short
                    YY = CType(odrReader.GetValue(0), Short)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return Anzahl

    End Function

    ''' <summary>
    ''' Fills three ByRef values from Def1TarifZeitWert. None of them is reset first, so when no row
    ''' matches, or a column is NULL in every matching row, the caller's incoming value stays
    ''' unchanged.
    ''' </summary>
    Public Shared Sub ReadDef1TarifZeitWert(ByVal shtTarifID As Short, ByVal shtHKSSorteID As Short, ByVal intSortimentID As Integer, ByVal shtHKSKlasseID As Short, ByRef WertArbeiter As Single, ByRef WertMSaege As Single, ByRef WertLeistungMaschine As Single)

        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        ' A row matches on the exact tariff and sort. It also matches when it has the exact
        ' SortimentID or a NULL SortimentID, and when it has the exact HKSKlasseID, 0 or NULL.
        ' This lets generic rows apply alongside exact rows, and the ORDER BY decides which one is
        ' read last.
        strSQL = "SELECT WertArbeiter, WertMSaege, WertLeistungMaschine " &
                 " FROM Def1TarifZeitWert " &
                 " WHERE (IDTarifNr = ? " &
                 " AND HKSSorteID = ? " &
                 " AND (SortimentID = ? " &
                 " OR SortimentID IS NULL ) AND (HKSKlasseID = ? OR HKSKlasseID=0 OR HKSKlasseID IS NULL )) " &
                 "ORDER BY SortimentID ASC;"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        ' The four parameters are added in the order of the "?" marks: IDTarifNr, HKSSorteID,
        ' SortimentID, HKSKlasseID. The HKSKlasseID value is compared only once, in the first
        ' alternative of its OR clause.
        odpParameter = odtCmd.Parameters.Add("@IDTarifNr", OleDbType.SmallInt)
        odpParameter.SourceColumn = "IDTarifNr"
        odpParameter.Value = shtTarifID

        odpParameter = odtCmd.Parameters.Add("@HKSSorteID", OleDbType.SmallInt)
        odpParameter.SourceColumn = "HKSSorteID"
        odpParameter.Value = shtHKSSorteID

        odpParameter = odtCmd.Parameters.Add("@SortimentID", OleDbType.Integer)
        odpParameter.SourceColumn = "SortimentID"
        odpParameter.Value = intSortimentID

        odpParameter = odtCmd.Parameters.Add("@HKSKlasseID", OleDbType.SmallInt)
        odpParameter.SourceColumn = "HKSKlasseID"
        odpParameter.Value = shtHKSKlasseID

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            ' Every matching row overwrites the outputs column by column, so the result comes from
            ' the last row in ORDER BY SortimentID ASC order. A NULL column in a later row keeps
            ' the value taken from an earlier row.
            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    WertArbeiter = CType(odrReader.GetValue(0), Single)
                End If
                If odrReader.IsDBNull(1) = False Then
                    WertMSaege = CType(odrReader.GetValue(1), Single)
                End If
                If odrReader.IsDBNull(2) = False Then
                    WertLeistungMaschine = CType(odrReader.GetValue(2), Single)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

    End Sub

    ''' <summary>
    ''' Same matching and overwrite rules as ReadDef1TarifZeitWert: ByRef outputs keep the caller's
    ''' values when nothing matches, and the last row in SortimentID ASC order wins per column.
    ''' </summary>
    Public Shared Sub ReadDef1TarifStueckWert(ByVal shtTarifID As Short, ByVal shtHKSSorteID As Short, ByVal intSortimentID As Integer, ByVal shtHKSKlasseID As Short, ByRef Lohnkosten As Single, ByRef Sachkosten As Single)

        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        ' Uses the same WHERE clause and ordering as the time-value query, so generic rows (NULL
        ' SortimentID, or HKSKlasseID of 0 or NULL) match together with exact rows.
        strSQL = "SELECT Lohnkosten, Sachkosten" &
                 " FROM Def1TarifStueckWert " &
                 " WHERE (IDTarifNr = ? " &
                 " AND HKSSorteID = ? " &
                 " AND (SortimentID = ? " &
                 " OR SortimentID IS NULL ) AND (HKSKlasseID = ? OR HKSKlasseID=0 OR HKSKlasseID IS NULL )) " &
                 "ORDER BY SortimentID ASC;"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDTarifNr", OleDbType.SmallInt)
        odpParameter.SourceColumn = "IDTarifNr"
        odpParameter.Value = shtTarifID

        odpParameter = odtCmd.Parameters.Add("@HKSSorteID", OleDbType.SmallInt)
        odpParameter.SourceColumn = "HKSSorteID"
        odpParameter.Value = shtHKSSorteID

        odpParameter = odtCmd.Parameters.Add("@SortimentID", OleDbType.Integer)
        odpParameter.SourceColumn = "SortimentID"
        odpParameter.Value = intSortimentID

        odpParameter = odtCmd.Parameters.Add("@HKSKlasseID", OleDbType.SmallInt)
        odpParameter.SourceColumn = "HKSKlasseID"
        odpParameter.Value = shtHKSKlasseID

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    Lohnkosten = CType(odrReader.GetValue(0), Single)
                End If
                If odrReader.IsDBNull(1) = False Then
                    Sachkosten = CType(odrReader.GetValue(1), Single)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

    End Sub

    ''' <summary>
    ''' Returns the Germ column of DefM4HKSSorte for the sort key. If no row or only NULL is found,
    ''' the result is an empty string. GetString requires the column to be text.
    ''' </summary>
    Public Shared Function FnGetHksSorteName(ByVal shtIDHKSSO As Short) As String

        Dim strName As String = String.Empty
        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT Germ " &
                 "FROM DefM4HKSSorte " &
                 "WHERE IDHKSSO = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDHKSSO", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDHKSSO"
        odpParameter.Value = shtIDHKSSO

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    strName = odrReader.GetString(0)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return strName

    End Function
    '------------------------------------------------------------------------------------------------
    ' Procedure : GetDefM6EinheitBezugName
    ' DateTime  : 04.07.2012
    ' Purpose   : Feststellen der Bezeichnung der Einheit für eine Tabelle je Sprache
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetDefM6EinheitBezugName(ByVal IDSprache As Short, ByVal IDBezug As Short) As String
        ' Germ is the fallback column. Any IDSprache other than 1, 2 or 3 leaves it in place, so
        ' an unknown language code still reads the Germ column.
        Dim strSpracheName As String = "Germ"
        Dim strEinheitBez As String = String.Empty
        Dim strSQL As String = String.Empty
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        Select Case IDSprache
            Case 1 '"Germ"
                strSpracheName = "Germ"
            Case 2
                strSpracheName = "Franz"
            Case 3
                strSpracheName = "Engl"
        End Select

        ' The column name is concatenated into the SQL instead of passed as a parameter, because
        ' "?" can bind only values, not column names. It can only be one of the three literals
        ' assigned above.
        strSQL = "SELECT " & strSpracheName &
                 " FROM DefM6EinheitBezug " &
                 " WHERE IDEHBezug = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDEHBezug", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDEHBezug"
        odpParameter.Value = IDBezug

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    strEinheitBez = odrReader.GetString(0)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return strEinheitBez

    End Function

    '------------------------------------------------------------------------------------------------
    ' Procedure : GetHksKlasseName
    ' DateTime  : 03.12.2004
    ' Purpose   : Feststellen des Namens der HKS Klasse
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetHksKlasseName(ByVal shtIdHKSKlasse As Short) As String

        ' Returns HKSKlName for a class key, or an empty string if no row exists or the value is
        ' NULL. When several rows match, the last one read wins.
        Dim strName As String = String.Empty
        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT HKSKlName " &
                 "FROM Def1KlasseHKS " &
                 "WHERE IDHKSKl = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDHKSKl", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDHKSKl"
        odpParameter.Value = shtIdHKSKlasse

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    strName = odrReader.GetString(0)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return strName

    End Function

    '---------------------------------------------------------------------------------------------
    ' Procedure : FnGetIdAzopf
    ' DateTIme  : 28.03.2006
    ' Purpose   : Ermittelt die ID vom aktuellen Aufarbeitungszopf
    '---------------------------------------------------------------------------------------------
    Public Shared Function FnGetIdAzopf() As Short
        ' shtID has no initial value, so the result is 0 when no row is marked as standard. If
        ' several rows are marked, the last one read wins.
        Dim shtID As Short
        Dim strSQL As String
        Dim odtCmd As New OleDbCommand

        'Abfrage erstellen
        strSQL = "SELECT IdAZopf FROM DefM0Aufarbeitungszopf WHERE " &
                 "(Standard = " & intTrue & ");"

        'Datenbankverbindung pruefen
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        'Befehlsobjekt erstellen
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        'Abfrage ausfuehren
        Dim odrReader As OleDbDataReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then
            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtID = odrReader.GetInt16(0)
                End If
            End While
        End If

        'Verbindung beenden und Objekte freigeben
        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return shtID
    End Function

    Public Shared Function FnReadDerbholzGrenze(ByVal strIDStaat As String) As Single

        ' sngDerbholzGrenze starts at 0. It therefore reaches the fallback below when no row
        ' exists, the column is NULL or the stored value is 0 or less.
        Dim sngDerbholzGrenze As Single

        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT DerbholzZopf_cmmR FROM Def1Staat WHERE IDStaat = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDStaat", OleDbType.VarWChar) 'OleDbParameter
        odpParameter.SourceColumn = "IDStaat"
        odpParameter.Value = strIDStaat

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    ' GetInt16 requires the column to be a 16-bit integer, and the value is then
                    ' widened to Single. A stored 8 becomes 8.0.
                    sngDerbholzGrenze = CType(odrReader.GetInt16(0), Single)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        ' A value of 0 or less is replaced by 7. A state with no row or a stored 0 therefore
        ' returns 7, while a stored 10 is returned as 10.
        If sngDerbholzGrenze <= 0 Then sngDerbholzGrenze = 7

        Return sngDerbholzGrenze

    End Function

    ''' <summary>
    ''' Reads the threshold of the row flagged as standard in Def1Staat. It uses the same GetInt16
    ''' read and the same fallback of 7 as FnReadDerbholzGrenze.
    ''' </summary>
    Public Shared Function GetDerbholzGrenzeStandard() As Single

        Dim sngDerbholzGrenze As Single

        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odrReader As OleDbDataReader

        strSQL = "SELECT DerbholzZopf_cmmR FROM Def1Staat WHERE Standard = " & intTrue

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    sngDerbholzGrenze = CType(odrReader.GetInt16(0), Single)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        If sngDerbholzGrenze <= 0 Then sngDerbholzGrenze = 7

        Return sngDerbholzGrenze

    End Function

    ''' <summary>
    ''' Translates the species key through ghtBAMesszahl first and then looks up Messzahl by that
    ''' translated key and the class. The result is 0 when no row matches or the value is NULL.
    ''' </summary>
    Public Shared Function FnGetMesszahl(ByVal shtIDBa As Short, ByVal shtHKSKlasseID As Short) As Short

        Dim shtMesszahl As Short

        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter

        ' CShort converts the stored value to Short. A value outside the Short range makes it
        ' throw before any database access.
        Dim shtIDBaMZ As Short = CShort(ghtBAMesszahl(shtIDBa))

        Dim strSQL As String = "SELECT Messzahl FROM Def1Messzahl " &
                               "WHERE IDBaMZ = ? AND HKSKlID = ? "

        ' Both Short keys are bound as OleDbType.Integer. Adding parameters before the connection
        ' and CommandText are set works, because binding happens only at ExecuteReader.
        odpParameter = odtCmd.Parameters.Add("@IDBaMZ", OleDbType.Integer)
        odpParameter.SourceColumn = "IDBaMZ"
        odpParameter.Value = shtIDBaMZ

        odpParameter = odtCmd.Parameters.Add("@HKSKlID", OleDbType.Integer)
        odpParameter.SourceColumn = "HKSKlID"
        odpParameter.Value = shtHKSKlasseID

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb
        odtCmd.CommandText = strSQL

        Dim odrReader As OleDbDataReader = odtCmd.ExecuteReader
        If odrReader.HasRows Then
            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtMesszahl = odrReader.GetInt16(0)
                End If
            End While
        End If
        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing

        Return shtMesszahl

    End Function

    ''' <summary>
    ''' Lesen der ID einer Guete
    ''' </summary>
    ''' <param name="strGueteName">Name der Guete</param>
    ''' <returns>Schluesselwert</returns>
    Public Shared Function FnGetGueteIDbyName(ByVal strGueteName As String) As Short

        ' 0 is the "not found" result for a name with no row or a NULL IDGuete.
        Dim shtIDGuete As Short = 0

        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        ' Because of ORDER BY IDGuete and the last-row-wins loop, a name stored more than once
        ' returns its highest IDGuete.
        strSQL = "SELECT IDGuete " &
                 "FROM Def1GueteKlassen " &
                 "WHERE Guete = ?  " &
                 " ORDER BY IDGuete"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        odtCmd.Connection = cnnDbHieb 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@Guete", OleDbType.VarWChar) 'OleDbParameter
        odpParameter.SourceColumn = "Guete"
        odpParameter.Value = strGueteName

        odrReader = odtCmd.ExecuteReader

        If odrReader.HasRows = True Then
            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    shtIDGuete = odrReader.GetInt16(0)
                End If
            End While
        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return shtIDGuete

    End Function

    ''' <summary>
    ''' Sums Vol_EfmmR of one tree's pieces in the work database, keyed by harvest, collective and
    ''' species from Key plus the tree number. Only pieces of sort 4 with a diameter up to the given
    ''' maximum are included. The result is 0 when nothing matches.
    ''' </summary>
    Public Shared Function FnGetEnergieholzVolumen_EfmmR(ByVal Key As stcKeyKollektiv, ByVal intBaumNr As Integer, ByVal sngHackerDMax_cmmR As Single) As Single

        Dim sngVolume As Single

        Dim strSQL As String
        Dim odtCmd As New OleDbCommand
        Dim odpParameter As New OleDbParameter
        Dim odrReader As OleDbDataReader

        sngVolume = 0.0

        ' A maximum of 0 or less is treated as 999. Passing 0 therefore filters by DmmR <= 999
        ' instead of excluding every piece.
        If sngHackerDMax_cmmR <= 0 Then sngHackerDMax_cmmR = 999

        ' SUM always yields one row. It is NULL when no piece matches, which the IsDBNull check
        ' turns into the initial 0.
        strSQL = "SELECT SUM(Vol_EfmmR) as VolumenEH " &
                 "FROM M4Sortenstueck " &
                 "WHERE " &
                 "(IDHieb = ? ) " &
                 "AND (IDKollektiv = ? ) " &
                 "AND (IDBa = ? ) " &
                 "AND (BaumNr = ? ) " &
                 "AND (DmmR <= ? ) " &
                 "AND (HksSorteID = 4)"

        ' This query runs against cnnDbWork, not cnnDbHieb, and opens it only if it is closed.
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()
        odtCmd.Connection = cnnDbWork 'Verbindung eintragen
        odtCmd.CommandText = strSQL

        odpParameter = odtCmd.Parameters.Add("@IDHieb", OleDbType.Integer) 'OleDbParameter
        odpParameter.SourceColumn = "IDHieb"
        odpParameter.Value = Key.IdHieb

        odpParameter = odtCmd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDKollektiv"
        odpParameter.Value = Key.IdKollektiv

        odpParameter = odtCmd.Parameters.Add("@IDBa", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "IDBa"
        odpParameter.Value = Key.IdBa

        ' intBaumNr is an Integer but is bound as SmallInt, so tree numbers must fit the 16-bit
        ' range.
        odpParameter = odtCmd.Parameters.Add("@BaumNr", OleDbType.SmallInt) 'OleDbParameter
        odpParameter.SourceColumn = "BaumNr"
        odpParameter.Value = intBaumNr

        odpParameter = odtCmd.Parameters.Add("@DmmR", OleDbType.Single) 'OleDbParameter
        odpParameter.SourceColumn = "DmmR"
        odpParameter.Value = sngHackerDMax_cmmR

        odrReader = odtCmd.ExecuteReader
        If odrReader.HasRows = True Then

            While odrReader.Read
                If odrReader.IsDBNull(0) = False Then
                    ' GetDouble requires the provider to return the SUM as a Double. The value is
                    ' then narrowed to Single for the return type.
                    sngVolume = CType(odrReader.GetDouble(0), Single)
                End If
            End While

        End If

        If odrReader.IsClosed = False Then odrReader.Close()
        If odrReader IsNot Nothing Then odrReader = Nothing
        If odpParameter IsNot Nothing Then odpParameter = Nothing
        If odtCmd IsNot Nothing Then odtCmd = Nothing

        Return sngVolume

    End Function

End Class
