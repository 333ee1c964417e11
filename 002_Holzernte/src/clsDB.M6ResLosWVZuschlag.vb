' Builds the per-lot result table M6ResLos for one Hieb and reads totals back from it and from
' M5ResLos. All methods share the connection clsGlobal.cnnDbWork: each opens it if it is closed
' and leaves it open. InsertM6ResLos takes one row per lot from the joined M4/M5 tables and asks
' ReadM5ResLosVolumen for that lot's summed volumes and piece count. It then inserts the combined
' rows through a data adapter. The three GetWVZuschlag methods aggregate the M6ResLos rows per
' Hieb and Baumart. Every query uses positional ? placeholders, so parameters must be added in the
' order the placeholders appear in the SQL.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Math

Partial Public Class clsDB

    ''' <summary>
    ''' Inserts one M6ResLos row for each grouped lot of the given Hieb. The lot's key, flags and
    ''' names come from the grouped query, and the volume sums come from ReadM5ResLosVolumen.
    ''' </summary>
    Public Shared Sub InsertM6ResLos(ByVal intHiebID As Integer)

        Dim CommandString As String
        Dim Row As DataRow
        Dim dt As DataTable = Nothing
        Dim iRowCount As Integer

        ' These three values go to ReadM5ResLosVolumen ByRef, and each is preset to -1 for every
        ' lot before the call.
        Dim vol_EfmmR As Single
        Dim Vol_EfmoR As Single
        Dim Anzahl As Single


        ' GROUP BY gives one row per distinct combination of lot, assortment and flags. Kurzholz
        ' comes from the pieces and is taken with Min, so a lot with any short-wood piece gives
        ' one row marked Kurzholz. Only HKSSorteID below 4 is taken, while ReadM5ResLosVolumen also
        ' counts 4.
        CommandString = "SELECT M4Schnittstueck.IDHieb, M4Schnittstueck.IDBa, M4Schnittstueck.IDKollektiv, " & _
                        "M4Schnittstueck.LosNr, M4Los.Sortiment, M4Los.HKSSorteID, Min(M4Schnittstueck.Kurzholz) AS Kurzholz, " & _
                        "M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, " & _
                        "M4Los.Abgelegt, M5ResLos.HKSSorteName, M5ResLos.BaumartName" & _
                        " FROM (M4Schnittstueck INNER JOIN M4Los ON (M4Schnittstueck.LosNr = M4Los.IDLosNr) AND " & _
                        "(M4Schnittstueck.IDKollektiv = M4Los.IDKollektiv) AND (M4Schnittstueck.IDBa = M4Los.IDBa) AND " & _
                        "(M4Schnittstueck.IDHieb = M4Los.IDHieb)) INNER JOIN M5ResLos ON (M4Los.IDLosNr = M5ResLos.IDLosNr) " & _
                        "AND (M4Los.IDKollektiv = M5ResLos.IDKollektiv) AND (M4Los.IDBa = M5ResLos.IDBa) AND " & _
                        "(M4Los.IDHieb = M5ResLos.IDHieb)" & _
                        " GROUP BY M4Schnittstueck.IDHieb, M4Schnittstueck.IDBa, M4Schnittstueck.IDKollektiv, " & _
                        "M4Schnittstueck.LosNr, M4Los.Sortiment, M4Los.HKSSorteID, M5ResLos.HKSSorteName, " & _
                        "M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, " & _
                        "M4Los.Gesetzt, M4Los.Abgelegt, M5ResLos.BaumartName" & _
                        " HAVING (((M4Schnittstueck.IDHieb)= ? ) AND ((M4Los.HKSSorteID) < 4));"
        ' ReadM4SchnittStueck binds intHiebID to the single ? and fills dt with the grouped rows.
        ' The loop below reads them by this query's aliases, such as LosNr, Sortiment and
        ' Kurzholz.
        ReadM4SchnittStueck(CommandString, intHiebID, dt)


        'open connection if not already open 
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        'create a command for the select query
        CommandString = "SELECT M6ResLos.IDHieb, M6ResLos.IDKollektiv, M6ResLos.IDLosNr, M6ResLos.IDBa, " & _
                        "M6ResLos.BaumartName, M6ResLos.SortimentName, M6ResLos.HKSSorteID, M6ResLos.HKSSorteName, " & _
                        "M6ResLos.KurzHolz, M6ResLos.Entrindet, M6ResLos.Mittenring, M6ResLos.Vermessen, " & _
                        "M6ResLos.Abgelaengt, M6ResLos.Gesetzt, M6ResLos.Abgelegt, M6ResLos.SumEfmoR, M6ResLos.SumEfmmR, " & _
                        "M6ResLos.Anzahl, M6ResLos.NbLb" & _
                        " FROM M6ResLos;"

        ' The whole M6ResLos table is loaded, not only this Hieb. The loaded rows are never
        ' changed, so Update sends INSERTs only for the rows added in the loop.
        Dim cmd As New System.Data.OleDb.OleDbCommand(CommandString, clsGlobal.cnnDbWork)

        'create a dataadapter
        Dim da As New System.Data.OleDb.OleDbDataAdapter(cmd)

        'create a dataset
        Dim ds As New DataSet

        ' cb is not read again. Creating it on the adapter is enough for da.Update to get INSERT
        ' commands generated from the SELECT above.
        Dim cb As OleDbCommandBuilder


        ' If the connection is not open at this point, nothing is inserted.
        If clsGlobal.cnnDbWork.State = Data.ConnectionState.Open Then


            'clear the dataset
            ds.Clear()

            'fill the dataset
            da.Fill(ds, "M6ResLos")

            'create a command builder
            cb = New OleDbCommandBuilder(da)

            For iRowCount = 0 To dt.Rows.Count - 1

                Row = dt.Rows(iRowCount)

                'create new row
                Dim RowNew As DataRow = ds.Tables("M6ResLos").NewRow

                'insert value
                RowNew.Item("IDHieb") = Row.Item("IDHieb")
                ' NbLb is derived from IDBa through FnGetNbLbCode. When IDBa is null, both IDBa
                ' and NbLb stay unset.
                If Not IsDBNull(Row.Item("IDBa")) Then
                    RowNew.Item("IDBa") = Row.Item("IDBa")
                    Dim nbLbCode As Short = FnGetNbLbCode(Row.Item("IDBa"))
                    RowNew.Item("NbLb") = nbLbCode
                End If
                If Not IsDBNull(Row.Item("BaumartName")) Then RowNew.Item("BaumartName") = Row.Item("BaumartName")
                If Not IsDBNull(Row.Item("IDKollektiv")) Then RowNew.Item("IDKollektiv") = Row.Item("IDKollektiv")
                ' Source and target column names differ here: LosNr is stored as IDLosNr, and
                ' Sortiment as SortimentName.
                If Not IsDBNull(Row.Item("LosNr")) Then RowNew.Item("IDLosNr") = Row.Item("LosNr")
                If Not IsDBNull(Row.Item("Sortiment")) Then RowNew.Item("SortimentName") = Row.Item("Sortiment")
                If Not IsDBNull(Row.Item("HKSSorteID")) Then
                    RowNew.Item("HKSSorteID") = Row.Item("HKSSorteID")

                    ' The name is looked up from the ID through FnGetHksSorteName rather than
                    ' taken from the joined M5ResLos.HKSSorteName.
                    RowNew.Item("HKSSorteName") = FnGetHksSorteName(Row.Item("HKSSorteID"))

                End If
                ' Kurzholz is the Min over the lot's pieces, as computed by the grouped query.
                If Not IsDBNull(Row.Item("Kurzholz")) Then RowNew.Item("Kurzholz") = Row.Item("Kurzholz")
                If Not IsDBNull(Row.Item("Entrindet")) Then RowNew.Item("Entrindet") = Row.Item("Entrindet")
                If Not IsDBNull(Row.Item("Mittenring")) Then RowNew.Item("Mittenring") = Row.Item("Mittenring")
                If Not IsDBNull(Row.Item("Vermessen")) Then RowNew.Item("Vermessen") = Row.Item("Vermessen")
                If Not IsDBNull(Row.Item("Abgelaengt")) Then RowNew.Item("Abgelaengt") = Row.Item("Abgelaengt")
                If Not IsDBNull(Row.Item("Gesetzt")) Then RowNew.Item("Gesetzt") = Row.Item("Gesetzt")
                If Not IsDBNull(Row.Item("Abgelegt")) Then RowNew.Item("Abgelegt") = Row.Item("Abgelegt")
                RowNew.Item("SumEfmmR") = System.DBNull.Value
                RowNew.Item("SumEfmoR") = System.DBNull.Value

                ' ReadM5ResLosVolumen leaves its ByRef outputs untouched when no group matches or
                ' a sum is null. A -1 that survives the call therefore becomes DBNull below. For
                ' example, a lot with no M5ResLos rows gets null SumEfmoR, SumEfmmR and Anzahl.
                Vol_EfmoR = -1
                vol_EfmmR = -1
                Anzahl = -1

                ' The row values are Objects. Under Option Strict Off they are converted to the
                ' Integer and Short parameter types when passed.
                Call ReadM5ResLosVolumen(Row.Item("IDHieb"), Row.Item("IDKollektiv"), Row.Item("LosNr"), Row.Item("IDBa"), _
                                         Vol_EfmoR, vol_EfmmR, Anzahl)
                RowNew.Item("SumEfmoR") = IIf(Vol_EfmoR = -1, System.DBNull.Value, Vol_EfmoR)
                RowNew.Item("SumEfmmR") = IIf(vol_EfmmR = -1, System.DBNull.Value, vol_EfmmR)
                RowNew.Item("Anzahl") = IIf(Anzahl = -1, System.DBNull.Value, Anzahl)

                'add row
                Call ds.Tables("M6ResLos").Rows.Add(RowNew)

            Next iRowCount

            'update the database
            Call da.Update(ds, "M6ResLos")

        End If

        da = Nothing
        cmd = Nothing
        ds = Nothing


    End Sub

    ''' <summary>
    ''' Returns the total SumEfmoR over all M6ResLos rows of one Hieb and Baumart, or 0 when there
    ''' are none. For example, two lots with 12.5 and 7.5 EfmoR give 20.
    ''' </summary>
    Public Shared Function GetWVZuschlagGesamtMengeProBA_EfmoR(ByVal intHiebID As Integer, ByVal shtBaumartID As Short) As Single
        Dim cmdWV As New System.Data.OleDb.OleDbCommand
        Dim selectString As String
        Dim rdr As OleDbDataReader
        Dim prmWV As New System.Data.OleDb.OleDbParameter
        Dim MengeEfmoR As Single

        MengeEfmoR = 0
        ' Grouping by exactly the two filtered keys yields at most one row, holding that pair's
        ' total.
        selectString = "SELECT Sum(M6ResLos.SumEfmoR) AS SummevonSumEfmoR " & _
                        "FROM M6ResLos " & _
                        "GROUP BY M6ResLos.IDHieb, M6ResLos.IDBa " & _
                        "HAVING ((M6ResLos.IDHieb = ? ) AND  (M6ResLos.IDBa = ? )); "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        'Verknüpfung der Datenbank-Verbindung mit Command-Objekt
        cmdWV.Connection = clsGlobal.cnnDbWork

        'Definition CommandText
        cmdWV.CommandText = selectString

        'Parameter: IDHieb
        prmWV = cmdWV.Parameters.Add("@IDHieb", OleDbType.Integer)
        ' A plain reader ignores SourceColumn. The value binds to the first ? because OleDb
        ' matches parameters by position, not by the @ name.
        prmWV.SourceColumn = "IDHieb"
        prmWV.Value = intHiebID
        'Parameter: IDBa
        prmWV = cmdWV.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmWV.SourceColumn = "IDBa"
        prmWV.Value = shtBaumartID

        rdr = cmdWV.ExecuteReader

        ' No rows means no M6ResLos data for this Hieb and Baumart. SQL Sum skips nulls, and an
        ' all-null group yields DBNull; both cases keep the 0 preset.
        If rdr.HasRows = True Then
            rdr.Read()
            If Not rdr.IsDBNull(0) Then
                MengeEfmoR = rdr.GetValue(0)
            End If
        End If

        'Schliessen der Ressourcen
        If Not rdr.IsClosed Then
            ' Closing the reader frees the shared connection for the next command. The connection
            ' itself stays open.
            rdr.Close()
        End If
        If Not rdr Is Nothing Then
            rdr = Nothing
        End If
        If Not cmdWV Is Nothing Then
            cmdWV = Nothing
        End If

        Return MengeEfmoR

    End Function

    ''' <summary>
    ''' Reports the Vermessen flag of the group with the largest volume, together with that volume.
    ''' For example, Vermessen True with 30 EfmoR and False with 10 gives FlagVermessen True and a
    ''' volume of 30.
    ''' </summary>
    Public Shared Sub GetWVZuschlagVermessenProBA(ByVal intHiebID As Integer, ByVal shtBaumartID As Short, ByRef MengeVermessen_EfmoR As Single, ByRef FlagVermessen As Boolean)
        Dim cmdWV As New System.Data.OleDb.OleDbCommand
        Dim selectString As String
        Dim rdr As OleDbDataReader
        Dim prmWV As New System.Data.OleDb.OleDbParameter
        Dim MengeEfmoR As Single

        ' Each distinct Vermessen value forms its own group, and sorting by the summed volume
        ' descending puts the largest group first.
        selectString = "SELECT M6ResLos.Vermessen, Sum(M6ResLos.SumEfmoR) AS SummevonSumEfmoR " & _
                        "FROM M6ResLos " & _
                        "GROUP BY M6ResLos.IDHieb, M6ResLos.IDBa, M6ResLos.Vermessen " & _
                        "HAVING ((M6ResLos.IDHieb = ? ) AND  (M6ResLos.IDBa = ? ))ORDER BY Sum(M6ResLos.SumEfmoR) DESC;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        'Verknüpfung der Datenbank-Verbindung mit Command-Objekt
        cmdWV.Connection = clsGlobal.cnnDbWork
        'Definition CommandText
        cmdWV.CommandText = selectString
        'Parameter: IDHieb
        prmWV = cmdWV.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmWV.SourceColumn = "IDHieb"
        prmWV.Value = intHiebID
        'Parameter: IDBa
        prmWV = cmdWV.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmWV.SourceColumn = "IDBa"
        prmWV.Value = shtBaumartID

        rdr = cmdWV.ExecuteReader

        ' Only the first row is read. With no rows, or with null columns, the ByRef outputs keep
        ' whatever values the caller passed in.
        If rdr.HasRows = True Then
            rdr.Read()
            If Not rdr.IsDBNull(0) Then
                FlagVermessen = rdr.GetBoolean(0)
            End If
            If Not rdr.IsDBNull(1) Then
                MengeVermessen_EfmoR = rdr.GetValue(1)
            End If
        End If

        'Schliessen der Ressourcen
        If Not rdr.IsClosed Then
            rdr.Close()
        End If
        If Not rdr Is Nothing Then
            rdr = Nothing
        End If
        If Not cmdWV Is Nothing Then
            cmdWV = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Works like GetWVZuschlagVermessenProBA but splits by Kurzholz, returning the flag and volume
    ''' of the larger group.
    ''' </summary>
    Public Shared Sub GetWVZuschlagKurzholzProBA(ByVal intHiebID As Integer, ByVal shtBaumartID As Short, ByRef MengeKurzholz_EfmoR As Short, ByRef FlagKurzholz As Boolean)
        Dim cmdWV As New System.Data.OleDb.OleDbCommand
        Dim selectString As String
        Dim rdr As OleDbDataReader
        Dim prmWV As New System.Data.OleDb.OleDbParameter
        Dim MengeEfmoR As Single

        selectString = "SELECT M6ResLos.Kurzholz, Sum(M6ResLos.SumEfmoR) AS SummevonSumEfmoR " & _
                        "FROM M6ResLos " & _
                        "GROUP BY M6ResLos.IDHieb, M6ResLos.IDBa, M6ResLos.Kurzholz " & _
                        "HAVING ((M6ResLos.IDHieb = ? ) AND  (M6ResLos.IDBa = ? ))ORDER BY Sum(M6ResLos.SumEfmoR) DESC;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        'Verknüpfung der Datenbank-Verbindung mit Command-Objekt
        cmdWV.Connection = clsGlobal.cnnDbWork
        'Definition CommandText
        cmdWV.CommandText = selectString
        'Parameter: IDHieb
        prmWV = cmdWV.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmWV.SourceColumn = "IDHieb"
        prmWV.Value = intHiebID
        'Parameter: IDBa
        prmWV = cmdWV.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmWV.SourceColumn = "IDBa"
        prmWV.Value = shtBaumartID

        rdr = cmdWV.ExecuteReader

        If rdr.HasRows = True Then
            rdr.Read()
            If Not rdr.IsDBNull(0) Then
                FlagKurzholz = rdr.GetBoolean(0)
            End If
            If Not rdr.IsDBNull(1) Then
                ' MengeKurzholz_EfmoR is a Short, so the summed volume is rounded to a whole
                ' number when assigned. For example, 12.6 becomes 13, and totals above 32767
                ' overflow.
                MengeKurzholz_EfmoR = rdr.GetValue(1)
            End If
        End If

        'Schliessen der Ressourcen
        If Not rdr.IsClosed Then
            rdr.Close()
        End If
        If Not rdr Is Nothing Then
            rdr = Nothing
        End If
        If Not cmdWV Is Nothing Then
            cmdWV = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Sums Vol_EfmoR, Vol_EfmmR and Anzahl in M5ResLos for one lot, identified by Hieb, Kollektiv,
    ''' lot number and Baumart. Only HKSSorteID up to 4 is counted. Outputs are written only when a
    ''' value is found, which is what the -1 presets in InsertM6ResLos rely on.
    ''' </summary>
    Public Shared Sub ReadM5ResLosVolumen(ByVal intHiebID As Integer, ByVal shtKollektivID As Short, ByVal shtLosID As Short, ByVal shtBaumartId As Short, _
                                          ByRef SummeVol_EfmoR As Single, ByRef SummeVol_EfmmR As Single, ByRef SummeAnzahl As Single)
        Dim cmdWV As New System.Data.OleDb.OleDbCommand
        Dim selectString As String
        Dim rdr As OleDbDataReader
        Dim prmWV As New System.Data.OleDb.OleDbParameter

        ' Names, SortimentName and HKSSorteID are also group keys, so one lot can yield several
        ' rows. Only the first row's sums are read.
        selectString = "SELECT M5ResLos.IDHieb, M5ResLos.IDKollektiv, M5ResLos.IDLosNr, M5ResLos.IDBa, M5ResLos.BaumartName, " & _
                        "M5ResLos.SortimentName, M5ResLos.HKSSorteID, M5ResLos.HKSSorteName, " & _
                        "Sum(M5ResLos.Vol_EfmoR) AS SummevonVol_EfmoR, Sum(M5ResLos.Vol_EfmmR) AS SummevonVol_EfmmR," & _
                        " Sum(M5ResLos.Anzahl) AS SummevonAnzahl " & _
                        "FROM M5ResLos " & _
                        "GROUP BY M5ResLos.IDHieb, M5ResLos.IDKollektiv, M5ResLos.IDLosNr, M5ResLos.IDBa, M5ResLos.BaumartName, " & _
                        "M5ResLos.SortimentName, M5ResLos.HKSSorteID, M5ResLos.HKSSorteName " & _
                        "HAVING (((M5ResLos.IDHieb)=?) AND ((M5ResLos.IDKollektiv)=?) AND ((M5ResLos.IDLosNr)=?) AND " & _
                        "((M5ResLos.IDBa)=?) AND ((M5ResLos.HKSSorteID)<=4));"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        'Verknüpfung der Datenbank-Verbindung mit Command-Objekt
        cmdWV.Connection = clsGlobal.cnnDbWork
        'Definition CommandText
        cmdWV.CommandText = selectString
        'Parameter: IDHieb
        prmWV = cmdWV.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmWV.SourceColumn = "IDHieb"
        prmWV.Value = intHiebID
        'Parameter: IDKollektiv
        prmWV = cmdWV.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        prmWV.SourceColumn = "IDKollektiv"
        prmWV.Value = shtKollektivID

        'Parameter: IDLosnr
        prmWV = cmdWV.Parameters.Add("@IDLosNr", OleDbType.SmallInt)
        prmWV.SourceColumn = "IDLosNr"
        prmWV.Value = shtLosID

        'Parameter: IDBa
        prmWV = cmdWV.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmWV.SourceColumn = "IDBa"
        prmWV.Value = shtBaumartId

        rdr = cmdWV.ExecuteReader

        ' Columns 8 to 10 are the three sums, which follow the eight grouped key and name columns
        ' in the SELECT list.
        If rdr.HasRows = True Then
            rdr.Read()
            If Not rdr.IsDBNull(8) Then
                SummeVol_EfmoR = rdr.GetValue(8)
            End If
            If Not rdr.IsDBNull(9) Then
                SummeVol_EfmmR = rdr.GetValue(9)
            End If
            If Not rdr.IsDBNull(10) Then
                SummeAnzahl = rdr.GetValue(10)
            End If
        End If

        'Schliessen der Ressourcen
        If Not rdr.IsClosed Then
            rdr.Close()
        End If
        If Not rdr Is Nothing Then
            rdr = Nothing
        End If
        If Not cmdWV Is Nothing Then
            cmdWV = Nothing
        End If

    End Sub

End Class
