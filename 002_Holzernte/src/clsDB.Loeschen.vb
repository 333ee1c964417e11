' Provides shared database helpers for the partial class clsDB. They delete rows tied to a cut
' (IDHieb), a series, a species or a collective key, copy cost results into ResKostzeit, reset
' revenue fields and read single values back. The work is spread over two OleDb connections,
' clsGlobal.cnnDbHieb and clsGlobal.cnnDbWork. Almost every method opens its connection only when
' the state is Closed and leaves it open afterwards, so later calls reuse it. DeleteHiebRecords is
' the exception: it closes the connection it was given. Values travel as positional "?"
' parameters, while table names and the delete prefix are pasted straight into the SQL text.
Imports System.Data.OleDb

Partial Public Class clsDB

    ''' <summary>
    ''' Text placed in front of " FROM ..." in every delete that runs on cnnDbHieb, so it must be
    ''' set before any of those deletes is called. Deletes on cnnDbWork use strDelete_WORK in the
    ''' same way. DeleteHiebRecords takes its own strDelete argument, which hides this field inside
    ''' that method.
    ''' </summary>
    Public Shared strDelete As String

    ''' <summary>
    ''' Builds one new ResKostzeit row for each row returned by GetM6ResKosten and stamps every new
    ''' row with intHiebID. Several source columns are renamed on the way: TarifHerkunftCode becomes
    ''' TarifHerkunftID, BaumartID becomes BaID, the Summevon... columns fill the plain result
    ''' columns, and MittelwertvonZeitgrad_pz becomes Zeitgrad_pz. All rows are written in one
    ''' adapter.Update call.
    ''' </summary>
    Public Shared Sub InsertHiebResKostzeit(ByVal intHiebID As Integer, Hiebsflaeche_ha As Single)


        Dim dtblResKosten As DataTable = New DataTable
        dtblResKosten = GetM6ResKosten()

        ' Opens the connection only when its state is Closed; any other state is passed on
        ' unchanged to the check further down.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        ' A single-table SELECT with no WHERE clause. It gives the DataSet its column schema and
        ' lets the command builder derive the INSERT from these columns.
        Dim strSQL As String = "SELECT ResKostzeit.IDHieb, ResKostzeit.IDTeilarbeit, ResKostzeit.TarifHerkunftID, " & _
                "ResKostzeit.IDKostZeit, ResKostzeit.TarifID, ResKostzeit.Flaeche_ha, ResKostzeit.BaID, " & _
                "ResKostzeit.Bearbeitet_EfmoR, ResKostzeit.Bearbeitet_EfmmR, ResKostzeit.Zeitaufwand_h, " & _
                "ResKostzeit.KostenartID, ResKostzeit.Kosten, ResKostzeit.VerdienstZeit_h, ResKostzeit.Verdienst, " & _
                "ResKostzeit.Rotte, ResKostzeit.Zeitgrad_pz, ResKostzeit.BezugID, ResKostzeit.BezugWert, " & _
                "ResKostzeit.BerichtTABezeichnung, ResKostzeit.TarifName FROM ResKostzeit;"

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        Dim adapter As New OleDbDataAdapter(objCommand)
        Dim dtstResKostzeit As New DataSet


        ' If the connection is not Open at this point, nothing is copied and the method returns
        ' without any error.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            dtstResKostzeit.Clear()

            ' Loads every existing ResKostzeit row, not just the rows for this cut. Those rows
            ' stay Unchanged, so Update sends only the rows added below, but the load grows with
            ' the size of the table.
            adapter.Fill(dtstResKostzeit, "ResKostzeit")

            ' Once attached to the adapter, the builder supplies the INSERT command that
            ' adapter.Update needs for rows in the Added state.
            Dim objCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(adapter)
            Dim i As Integer
            Dim dtrResKosten As DataRow

            For i = 0 To dtblResKosten.Rows.Count - 1 Step 1
                dtrResKosten = dtblResKosten.Rows(i)

                Dim newRow As DataRow = dtstResKostzeit.Tables("ResKostzeit").NewRow()

                newRow("IDHieb") = intHiebID

                ' Each copy is guarded by IsDBNull. A null source value leaves that column at the
                ' new row's default instead of assigning DBNull explicitly.
                If Not IsDBNull(dtrResKosten("IDTeilarbeit")) Then
                    newRow("IDTeilarbeit") = dtrResKosten("IDTeilarbeit")
                End If
                If Not IsDBNull(dtrResKosten("TarifHerkunftCode")) Then
                    newRow("TarifHerkunftID") = dtrResKosten("TarifHerkunftCode")
                End If
                If Not IsDBNull(dtrResKosten("TarifID")) Then
                    newRow("TarifID") = dtrResKosten("TarifID")
                End If

                If Not IsDBNull(dtrResKosten("Flaeche_ha")) Then
                    newRow("Flaeche_ha") = dtrResKosten("Flaeche_ha")
                End If

                If Not IsDBNull(dtrResKosten("BaumartID")) Then
                    newRow("BaID") = dtrResKosten("BaumartID")
                End If

                If Not IsDBNull(dtrResKosten("SummevonVolumen_EfmoR")) Then
                    newRow("Bearbeitet_EfmoR") = dtrResKosten("SummevonVolumen_EfmoR")
                End If
                If Not IsDBNull(dtrResKosten("SummevonVolumen_EfmmR")) Then
                    newRow("Bearbeitet_EfmmR") = dtrResKosten("SummevonVolumen_EfmmR")
                End If
                If Not IsDBNull(dtrResKosten("SummevonDauer_h")) Then
                    newRow("Zeitaufwand_h") = dtrResKosten("SummevonDauer_h")
                End If
                If Not IsDBNull(dtrResKosten("KostenartID")) Then
                    newRow("KostenartID") = dtrResKosten("KostenartID")
                End If
                If Not IsDBNull(dtrResKosten("SummevonKosten_EUR")) Then
                    newRow("Kosten") = dtrResKosten("SummevonKosten_EUR")
                End If
                If Not IsDBNull(dtrResKosten("SummevonVerdienstZeit_h")) Then
                    newRow("VerdienstZeit_h") = dtrResKosten("SummevonVerdienstZeit_h")
                End If
                If Not IsDBNull(dtrResKosten("SummevonVerdienst_EUR")) Then
                    newRow("Verdienst") = dtrResKosten("SummevonVerdienst_EUR")
                End If
                If Not IsDBNull(dtrResKosten("Rotte")) Then
                    newRow("Rotte") = dtrResKosten("Rotte")
                End If
                If Not IsDBNull(dtrResKosten("MittelwertvonZeitgrad_pz")) Then
                    newRow("Zeitgrad_pz") = dtrResKosten("MittelwertvonZeitgrad_pz")
                End If
                If Not IsDBNull(dtrResKosten("BezugEinheitID")) Then
                    newRow("BezugID") = dtrResKosten("BezugEinheitID")
                End If
                If Not IsDBNull(dtrResKosten("BezugWert")) Then
                    newRow("BezugWert") = dtrResKosten("BezugWert")
                End If
                '++++++++++++++++++++++++++++++++++++++++++++++++
                'BerichtTABezeichnung
                Dim intTeilarbeitARTID As Int16 = 0
                Dim strTeilarbeitName As String = String.Empty
                Dim strTarifName As String = String.Empty

                If Not IsDBNull(dtrResKosten("TeilarbeitArtID")) Then
                    ' Narrowed implicitly to Int16, so a TeilarbeitArtID outside the Int16 range
                    ' throws an OverflowException and stops the whole copy.
                    intTeilarbeitARTID = dtrResKosten("TeilarbeitArtID")
                End If

                If Not IsDBNull(dtrResKosten("TeilarbeitName")) Then
                    strTeilarbeitName = dtrResKosten("TeilarbeitName").ToString
                End If
                If Not IsDBNull(dtrResKosten("TarifName")) Then
                    strTarifName = dtrResKosten("TarifName").ToString

                    ' The DataTable column lookup falls back to a case-insensitive match, so
                    ' "Tarifname" resolves to the TarifName column.
                    newRow("Tarifname") = strTarifName

                End If
                'Berichtsebezeichnung Feld  in ResKostzeit für jedes Ergebnis
                If intTeilarbeitARTID = 30 Then

                    ' For TeilarbeitArtID 30 the report label is the tariff name. If TarifName is
                    ' null, the label is String.Empty. Every other value, including 0 for a
                    ' missing ID, takes the branch below.
                    newRow("BerichtTABezeichnung") = strTarifName

                Else
                    ' DBNull.ToString returns an empty string, so a missing TeilarbeitName gives
                    ' an empty label rather than an exception.
                    newRow("BerichtTABezeichnung") = dtrResKosten("TeilarbeitName").ToString

                End If

                'ENDE REALISIERUNG TARIFNAME

                dtstResKostzeit.Tables("ResKostzeit").Rows.Add(newRow)
            Next

            ' Sends one INSERT for each added row, in row order. There is no transaction, so if
            ' one insert fails the rows sent before it stay in the table and the exception reaches
            ' the caller.
            adapter.Update(dtstResKostzeit, "ResKostzeit")

            If Not objCommandBuilder Is Nothing Then
                objCommandBuilder = Nothing
            End If

            If Not adapter Is Nothing Then
                adapter = Nothing
            End If

            If Not dtstResKostzeit Is Nothing Then
                dtstResKostzeit = Nothing
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns M4_OptimierungsartID for the cut from M1HiebID. Only the first matching row is read.
    ''' The result is 0 when no row matches or when the column is null, and the value is narrowed
    ''' implicitly to Int16.
    ''' </summary>
    Public Shared Function GetOptimierungsArt(ByVal intHiebID As Integer) As Int16

        '----- In Tabelle M1HiebID nachsehen, welche Option bei M4  gewählt wurde
        Dim objCommandM1 As New OleDb.OleDbCommand()
        Dim CnnM1 As OleDbConnection
        Dim drM1 As OleDbDataReader
        Dim paramM1 As New OleDbParameter()
        Dim intOptimierungsartID As Int16 = 0
        Dim strSQL As String = "SELECT M4_OptimierungsartID FROM M1HiebID WHERE IDHieb = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        CnnM1 = clsGlobal.cnnDbHieb

        objCommandM1.Connection = CnnM1
        objCommandM1.CommandText = strSQL

        ' OleDb binds parameters by position, not by name. "@IDHieb" is only a label; what matters
        ' is that the Add order matches the order of the "?" markers.
        paramM1 = objCommandM1.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramM1.SourceColumn = "IDHieb"
        paramM1.Value = intHiebID

        drM1 = objCommandM1.ExecuteReader()

        If drM1.HasRows Then
            drM1.Read()

            ' Skipping null leaves intOptimierungsartID at its start value of 0, so a caller
            ' cannot tell a null value from a missing row.
            If Not drM1.IsDBNull(0) Then
                intOptimierungsartID = drM1.GetValue(0)

            End If
        End If

        'finally
        If Not drM1 Is Nothing Then
            If Not drM1.IsClosed Then
                ' Closes the reader so that the shared connection is not left holding an open
                ' reader when the next helper uses it.
                drM1.Close()
            End If
        End If

        If Not paramM1 Is Nothing Then
            paramM1 = Nothing
        End If

        Return intOptimierungsartID
    End Function

    ''' <summary>
    ''' Despite the name, no rows are inserted. The method loads the cut's rows from TabellenName,
    ''' sets their revenue fields to 0 and writes them back with a builder-generated UPDATE. The
    ''' table needs BruttoErloes, MwSt_Euro and Skonto columns, and a key the builder can use.
    ''' </summary>
    Public Shared Sub InsertResZeroErloese(ByVal HiebID As Integer, ByVal TabellenName As String)

        Dim paramResM4 As New OleDbParameter()

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        ' SELECT * hands the command builder every column for building the UPDATE. TabellenName is
        ' pasted in as text, while the cut ID travels as a parameter.
        Dim strSql As String = "SELECT * FROM " & TabellenName & " WHERE  IDHieb = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSql, clsGlobal.cnnDbHieb)

        paramResM4 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM4.SourceColumn = "IDHieb"
        paramResM4.Value = HiebID

        Dim da As New OleDbDataAdapter(objCommand)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then


            Dim dtblResM4 As New DataTable

            da.Fill(dtblResM4)

            Dim objCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(da)

            Dim i As Integer
            Dim dtrResLos As DataRow

            For i = 0 To dtblResM4.Rows.Count - 1 Step 1
                dtrResLos = dtblResM4.Rows(i)

                ' BeginEdit and EndEdit group the field changes of each row, so the row moves to
                ' the Modified state once and is picked up by da.Update.
                dtrResLos.BeginEdit()

                dtrResLos.Item("BruttoErloes") = 0
                dtrResLos.Item("MwSt_Euro") = 0
                dtrResLos.Item("Skonto") = 0

                'nur bei M4 :
                If TabellenName = "ResSorterloes" Then
                    ' These three columns are reset only when TabellenName is exactly
                    ' "ResSorterloes". Any other table only has to provide the three columns set
                    ' above.
                    dtrResLos("NettoErloes") = 0
                    dtrResLos("PreisBetrag") = 0
                    dtrResLos("EinheitMengeID") = 0
                End If

                dtrResLos.EndEdit()
            Next

            ' Writes only the rows changed in the loop. If the cut has no rows in the table,
            ' nothing is sent.
            da.Update(dtblResM4)
            objCommand = objCommandBuilder.GetUpdateCommand()

        End If

        If Not paramResM4 Is Nothing Then
            paramResM4 = Nothing
        End If

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If
        If Not da Is Nothing Then
            da = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Deletes the cut's M4Los rows whose IDLosNr is below -3. For example, -4 and -10 are removed,
    ''' while -3, -1 and all non-negative numbers stay.
    ''' </summary>
    Public Shared Sub DeleteM4LosNegativ(ByVal HiebID As Integer)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        ' The filter is a strict "< -3", so the lot numbers -1 to -3 are never touched by this
        ' delete.
        Dim strSQL As String = strDelete & " FROM M4Los WHERE IDHieb = ? " & _
                            " AND IDLosNr < -3"

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        Dim paramResM4 As New OleDbParameter()

        paramResM4 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM4.SourceColumn = "IDHieb"
        paramResM4.Value = HiebID
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Deletes every M1HiebID row whose SerieSortKZ equals the series ID. Only M1HiebID is
    ''' affected; result tables that refer to those cuts are left as they are.
    ''' </summary>
    Public Shared Sub DeleteSerienHiebe(ByVal intIDSerie As Integer)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        Dim strSQL As String = strDelete & " FROM M1HiebID WHERE M1HiebID.SerieSortKZ = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        Dim paramResM4 As New OleDbParameter()

        paramResM4 = objCommand.Parameters.Add("@SerieSortKZ", OleDbType.Integer)
        paramResM4.SourceColumn = "SerieSortKZ"
        paramResM4.Value = intIDSerie
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Deletes the M0Serienzuordnung rows of one series. Returns True whenever the statement runs
    ''' without an exception, even if no row matched, and False on any exception.
    ''' </summary>
    Public Shared Function DeleteRecordausM0Serienzuordnung(Seriennummer As Integer) As Boolean
        Dim Erfolg As Boolean = True
        Try
            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
                clsGlobal.cnnDbHieb.Open()
            End If

            Dim strSQL As String = strDelete & " FROM M0Serienzuordnung WHERE IDSerie= ? ;"

            Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
            Dim paramResM4 As New OleDbParameter()

            ' The label says IDHieb, but because binding is positional the value fills the single
            ' "?" that compares against IDSerie.
            paramResM4 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
            paramResM4.SourceColumn = "IDSerie"
            paramResM4.Value = Seriennummer

            objCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' The exception is absorbed here; the caller only sees the False return value.
            Erfolg = False
            Dim str = "Fehler clsDB.DeleteRecordausM0Serienzuordnung: " & ex.Message


        End Try



        Return Erfolg

    End Function

    ''' <summary>
    ''' General delete of one cut's rows from any Hieb-database table that has an IDHieb column. The
    ''' table name is pasted into the SQL text.
    ''' </summary>
    Public Shared Sub DeleteTabelleHieb(ByVal strTabellenName As String, ByVal HiebID As Integer)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        Dim strSQL As String = strDelete & " FROM " & strTabellenName & " WHERE IDHieb = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        Dim paramResM4 As New OleDbParameter()

        paramResM4 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM4.SourceColumn = "IDHieb"
        paramResM4.Value = HiebID
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Deletes result rows of cuts whose M1HiebID.Jahr is below the current year minus one. With
    ''' FlagAlle False, tables 0 to 9 are cleared and ResDeckungsbeitrag and ResSortentafeln are
    ''' kept. With FlagAlle True, all twelve tables are cleared. Returns False if any statement
    ''' throws.
    ''' </summary>
    Public Shared Function DeleteVorjahresergebnisse(ByVal FlagAlle As Boolean) As Boolean
        'eins-neun: 9 erstmal, wenn nicht alle ausser resbasis

        Dim Erfolg As Boolean = True

        ' In Visual Basic the bound 11 is the highest index, so the array holds twelve entries, 0
        ' to 11.
        Dim ArrayErgebnisTabellen(11) As String
        ArrayErgebnisTabellen(0) = "ResBaHieb"
        ArrayErgebnisTabellen(1) = "ResBaKollHieb"
        ArrayErgebnisTabellen(2) = "ResBHDVolumen"
        ArrayErgebnisTabellen(3) = "ResKluppeBHD"
        ArrayErgebnisTabellen(4) = "ResKluppeHoehe"
        ArrayErgebnisTabellen(5) = "ResKostenSorteKl"
        ArrayErgebnisTabellen(6) = "ResKostzeit"
        ArrayErgebnisTabellen(7) = "ResModellbaum"
        ArrayErgebnisTabellen(8) = "ResSorterloes"
        ArrayErgebnisTabellen(9) = "ResPZZopf"
        ArrayErgebnisTabellen(10) = "ResDeckungsbeitrag"
        ArrayErgebnisTabellen(11) = "ResSortentafeln"
        Dim intMaxTab As Short

        Try

            If Not FlagAlle Then
                intMaxTab = 9
            Else
                intMaxTab = 11
            End If
            ' For a current year Y, Vorjahr is Y-1, and the filter "Jahr < Y-1" matches Y-2 and
            ' earlier. Results for the previous year and the current year are kept.
            Dim Vorjahr As Integer = Now.Year - 1
            Dim strVorjahr As String = Vorjahr.ToString()

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
                clsGlobal.cnnDbHieb.Open()
            End If

            ' An exception on one table ends the loop. Tables already processed stay deleted, and
            ' the later ones are not touched.
            For intTable As Integer = 0 To intMaxTab
                Dim TABLE As String = ArrayErgebnisTabellen(intTable)

                ' Vorjahr is inserted as a bare number, so Jahr is compared as a number. The
                ' subquery selects the cuts; the outer statement removes their rows from the
                ' current table.
                Dim strSQL As String = strDelete & " FROM " & TABLE & " WHERE " & TABLE & ".IDHieb IN " &
                    "(SELECT M1HiebID.IDHieb FROM M1HiebID WHERE M1HiebID.Jahr < " & strVorjahr & ");"

                Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
                objCommand.ExecuteNonQuery()
            Next


        Catch ex As Exception
            Erfolg = False
            Dim str = "Fehler clsDB.DeleteVorjahresergebnisse: " & ex.Message

        End Try

        Return Erfolg

    End Function
    ''' <summary>
    ''' Has no WHERE clause, so it removes every row of the named table in the Work database.
    ''' </summary>
    Public Shared Sub DeleteTabelleWork(ByVal TabellenName As String)
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM " & TabellenName

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        objCommand.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Tries to open a fresh connection with the given string. Returns True and closes the
    ''' connection again when it reaches the Open state. An invalid string or an unreachable source
    ''' makes Open throw to the caller instead of returning False.
    ''' </summary>
    Public Shared Function TESTsqlserverOpenWork(ByVal strDBConnString As String) As Boolean
        'sinn: testen, ob db greifbar ist

        Dim connectionString As String
        Dim ackResult As Boolean = False
        Dim dbConnection As New System.Data.OleDb.OleDbConnection
        connectionString = strDBConnString

        dbConnection.ConnectionString = strDBConnString

        If dbConnection.State = ConnectionState.Closed Then
            dbConnection.Open()
        End If
        Dim info As String = " DataBase=" & dbConnection.Database & vbCrLf &
                                " DataSource=" & dbConnection.DataSource & vbCrLf &
                                " Status=" & dbConnection.State

        info = ""

        If dbConnection.State = ConnectionState.Open Then
            ackResult = True
            dbConnection.Close()
        End If

        Return ackResult

    End Function

    ''' <summary>
    ''' Deletes the IniM0FormigkeitStufe rows of one species and returns how many rows were
    ''' affected, 0 when none matched.
    ''' </summary>
    Public Shared Function FnDeleteIniM0FormigkeitStufe(ByVal shtIDBa As Int16) As Integer

        Dim LngAnzahlDS As Integer

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        Dim strSQL As String = strDelete & " FROM IniM0FormigkeitStufe WHERE IDBa = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        Dim paramResM As New OleDbParameter()

        ' The parameter is sent as SmallInt to match the Int16 argument.
        paramResM = objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        paramResM.SourceColumn = "IDBa"
        paramResM.Value = shtIDBa
        LngAnzahlDS = CInt(objCommand.ExecuteNonQuery())

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

        Return LngAnzahlDS

    End Function

    ''' <summary>
    ''' Deletes the model-tree rows of one collective key (cut, species, collective) from
    ''' M2ModellBaum in the Work database. The three parameters are added in the same order as the
    ''' three "?" markers.
    ''' </summary>
    Public Shared Sub DeleteM2Modellbaum(ByVal Key As clsGlobal.stcKeyKollektiv)
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM M2ModellBaum WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?"

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        Dim paramM2 As New OleDbParameter()

        paramM2 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramM2.SourceColumn = "IDHieb"
        paramM2.Value = Key.IdHieb

        paramM2 = objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        paramM2.SourceColumn = "IDBa"
        paramM2.Value = Key.IdBa

        paramM2 = objCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        paramM2.SourceColumn = "IDKollektiv"
        paramM2.Value = Key.IdKollektiv


        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Same three-part key delete as DeleteM2Modellbaum, applied to M3ModellBaum in the Work
    ''' database.
    ''' </summary>
    Public Shared Sub DeleteM3Modellbaum(ByVal Key As clsGlobal.stcKeyKollektiv)
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM M3ModellBaum WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?"

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        Dim paramM3 As New OleDbParameter()

        paramM3 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramM3.SourceColumn = "IDHieb"
        paramM3.Value = Key.IdHieb

        paramM3 = objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        paramM3.SourceColumn = "IDBa"
        paramM3.Value = Key.IdBa

        paramM3 = objCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        paramM3.SourceColumn = "IDKollektiv"
        paramM3.Value = Key.IdKollektiv


        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Same three-part key delete applied to any Work-database table named by the caller. That
    ''' table must have IDHieb, IDBa and IDKollektiv columns.
    ''' </summary>
    Public Shared Sub DeleteWorkM4StueckListen(ByVal Key As clsGlobal.stcKeyKollektiv, ByVal strTabellenName As String)
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM " & strTabellenName & " WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?"

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        Dim param As New OleDbParameter()

        param = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        param.SourceColumn = "IDHieb"
        param.Value = Key.IdHieb

        param = objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        param.SourceColumn = "IDBa"
        param.Value = Key.IdBa

        param = objCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        param.SourceColumn = "IDKollektiv"
        param.Value = Key.IdKollektiv


        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Removes every ResSorterloes row of the cut in the Hieb database, so the revenue results can
    ''' be written again.
    ''' </summary>
    Public Shared Sub DeleteM4ResSorterloes(ByVal HiebID As Integer)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        Dim strSQL As String = strDelete & " FROM ResSorterloes WHERE IDHieb = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        Dim paramResM4 As New OleDbParameter()

        paramResM4 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM4.SourceColumn = "IDHieb"
        paramResM4.Value = HiebID
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Removes all M4Los rows of the cut from the Work database. This is unlike DeleteM4LosNegativ,
    ''' which targets only low lot numbers in the Hieb database.
    ''' </summary>
    Public Shared Sub DeleteM4LosWork(ByVal HiebID As Integer)
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM M4Los WHERE IDHieb = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim paramResM4 As New OleDbParameter()

        paramResM4 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM4.SourceColumn = "IDHieb"
        paramResM4.Value = HiebID
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Clears the cut's M5ResLosKlasse rows in the Work database.
    ''' </summary>
    Public Shared Sub DeleteM5ResLosKlasse(ByVal HiebID As Integer)

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM M5ResLosKlasse WHERE IDHieb = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        Dim paramResM5 As New OleDbParameter()

        paramResM5 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM5.SourceColumn = "IDHieb"
        paramResM5.Value = HiebID
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Clears the cut's M5ResLos rows in the Work database.
    ''' </summary>
    Public Shared Sub DeleteM5ResLos(ByVal HiebID As Integer)
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM M5ResLos WHERE IDHieb = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        Dim paramResM5 As New OleDbParameter()

        paramResM5 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramResM5.SourceColumn = "IDHieb"
        paramResM5.Value = HiebID
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Filters by IDTeilarbeit rather than by IDHieb, so only the Stueckmasse rows of one work step
    ''' are removed from M6Stueckmasse.
    ''' </summary>
    Public Shared Sub DeleteWorkStueckmasse(ByVal IDTeilarbeit As Integer)

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSQL As String = strDelete_WORK & " FROM M6Stueckmasse WHERE IDTeilarbeit = ? "

        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        Dim paramM6 As New OleDbParameter()

        paramM6 = objCommand.Parameters.Add("@IDTeilarbeit", OleDbType.Integer)
        paramM6.SourceColumn = "IDTeilarbeit"
        paramM6.Value = IDTeilarbeit

        objCommand.ExecuteNonQuery()
        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Per-cut delete on whichever connection is passed in, using the caller's own statement
    ''' prefix. Unlike the other helpers it closes the connection afterwards. The others open it
    ''' again on demand because they check for the Closed state.
    ''' </summary>
    Public Shared Sub DeleteHiebRecords(ByVal cnnDb As OleDbConnection, ByVal TabellenName As String, ByVal HiebID As Integer, ByVal strDelete As String)

        If cnnDb.State = ConnectionState.Closed Then
            cnnDb.Open()
        End If

        Dim strSQL As String = strDelete & " FROM " & TabellenName & " WHERE IDHieb = ? "
        Dim objCommand As New System.Data.OleDb.OleDbCommand(strSQL, cnnDb)
        Dim paramTable As New OleDbParameter()

        paramTable = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        paramTable.SourceColumn = "IDHieb"
        paramTable.Value = HiebID

        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

        ' Closing here affects every later user of the same connection object, not just this call.
        If cnnDb.State = ConnectionState.Open Then
            cnnDb.Close()
        End If
    End Sub


    ''' <summary>
    ''' Sums ResKostzeit.Kosten for one cut and one species and rounds the sum to whole units. The
    ''' join matches on both IDTeilarbeit and IDHieb. With flagEnergieholz False, work steps with
    ''' TeilarbeitArtID below 110 are counted; with True, those above 100. For example, type 30
    ''' counts only in the first case and type 150 only in the second.
    ''' </summary>
    Public Shared Function GetResKostzeit(ByVal flagEnergieholz As Boolean, ByVal HiebID As Integer, ByVal IdBa As Int16) As Single

        Dim strSql As String
        Dim objCommand As New System.Data.OleDb.OleDbCommand()
        Dim dataReader As OleDbDataReader
        Dim param As New OleDbParameter()
        Dim singKosten As Single = 0
        Dim sing As Single

        If Not flagEnergieholz Then
            strSql = "SELECT Sum(ResKostzeit.Kosten) AS SummevonKosten " & _
                     "FROM M6Teilarbeit INNER JOIN ResKostzeit ON (M6Teilarbeit.IDTeilarbeit = ResKostzeit.IDTeilarbeit) AND (M6Teilarbeit.IDHieb = ResKostzeit.IDHieb) " & _
                     "WHERE (((ResKostzeit.IDHieb)= ? ) AND ((ResKostzeit.BaID)= ? ) AND ((M6Teilarbeit.TeilarbeitArtID)<110));"
        Else
            strSql = "SELECT Sum(ResKostzeit.Kosten) AS SummevonKosten " & _
                     "FROM M6Teilarbeit INNER JOIN ResKostzeit ON (M6Teilarbeit.IDTeilarbeit = ResKostzeit.IDTeilarbeit) AND (M6Teilarbeit.IDHieb = ResKostzeit.IDHieb) " & _
                     "WHERE (((ResKostzeit.IDHieb)= ? ) AND ((ResKostzeit.BaID)= ? ) AND ((M6Teilarbeit.TeilarbeitArtID)>100));"
        End If



        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        objCommand.Connection = clsGlobal.cnnDbHieb
        objCommand.CommandText = strSql

        param = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        param.SourceColumn = "IDHieb"
        param.Value = HiebID

        ' Added second so that it binds to the second "?", ResKostzeit.BaID. The Add order must
        ' follow the order of the markers in the SQL.
        param = objCommand.Parameters.Add("@BaID", OleDbType.SmallInt)
        param.SourceColumn = "BaID"
        param.Value = IdBa


        dataReader = objCommand.ExecuteReader()

        ' Sum over no matching rows still returns one row, but with a NULL value. The IsDBNull
        ' check then leaves singKosten at 0.
        If dataReader.HasRows Then
            dataReader.Read()

            If Not dataReader.IsDBNull(0) Then
                singKosten = dataReader.GetValue(0)

            End If
        End If

        'finally
        If Not dataReader Is Nothing Then
            If Not dataReader.IsClosed Then
                dataReader.Close()
            End If
        End If

        ' Math.Round widens the Single to Double and rounds halves to the nearest even number:
        ' 12.5 gives 12 and 13.5 gives 14. The result is then stored back as a Single.
        sing = Math.Round(singKosten)

        Return sing

    End Function

End Class
