' Database helpers for one harvest (IDHieb) that use two shared connections: cnnDbHieb for the
' harvest database and cnnDbWork for the work database. Every method opens its connection when it
' is closed, and only ReadtmpBHDStufe closes one again. Revenue and costs are written into one
' ResBaHieb row per tree species, and revenue lists are read back from it. Per-tree model data is
' copied into the work table tmpBHDStufe by ErzeugetmpBHDStufe. InsertResBhdVolumen then groups
' that table and appends the results to ResBhdVolumen, so the two must run in that order with the
' same menu number.
Imports System.Data.OleDb

Partial Public Class clsDB


    ''' <summary>
    ''' Loads the single ResBaHieb row for the given harvest and species, overwrites its net revenue
    ''' and cost fields, derives the cost-free revenue and per-unit values, and writes the row back
    ''' through a command builder.
    ''' </summary>
    Public Shared Sub UpdateResBaHiebErloes(ByVal intHiebID As Integer, ByVal shtIdBa As Short, _
                                             ByVal ErloesNetto As Single, ByVal ErloesNettoEH As Single, _
                                         ByVal Kosten As Single, ByVal KostenEH As Single)

        Dim strSQL, strUpdate2 As String
        Dim objCmd, objUpdateCmd1, objUpdateCmd2 As OleDbCommand
        Dim objPara1, objPara2 As OleDbParameter
        Dim objAdpt, objUpdateAdpt1, objUpdateAdpt2 As OleDbDataAdapter
        Dim dstRes, dstUpdate2 As DataSet
        Dim rw1 As DataRow
        Dim cmdBuillderObj As OleDbCommandBuilder

        ' The connection is left open afterwards, and later calls reuse it.
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        ' The many selected columns are not all changed, but the per-unit step reads the stored
        ' energy-wood volumes and gross revenue from the same row.
        strSQL = "SELECT ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.Stichprobe_Stck, ResBaHieb.Gesamt_Stck, " & _
                "ResBaHieb.mBHDArith_cmmR, ResBaHieb.mBHDGrundfl_cmmR, ResBaHieb.mHoehe_m, ResBaHieb.mAstfreieSL_m, " & _
                "ResBaHieb.mVolVorrat_Vfm, ResBaHieb.mAZopf_cmmR, " & _
                "ResBaHieb.HStufeID, ResBaHieb.FStufeID, ResBaHieb.FormigkeitsZahl, ResBaHieb.VolVorrat_Vfm, " & _
                "ResBaHieb.VolDerb_EfmoR, ResBaHieb.VolDerb_EfmmR, ResBaHieb.VolAzopf_EfmoR, " & _
                "ResBaHieb.VolAZopf_EfmmR, ResBaHieb.VolSorte_EfmoR, ResBaHieb.VolSorte_EfmmR, " & _
                "ResBaHieb.VolNVDerb_EfmoR, ResBaHieb.VolNVDerb_EfmmR, ResBaHieb.VolBaum_EfmmR, " & _
                "ResBaHieb.NettoErloes, ResBaHieb.MwSt_Euro, ResBaHieb.Skonto, ResBaHieb.BruttoErloes, " & _
                "ResBaHieb.Kosten, ResBaHieb.KostenFreierErloes, ResBaHieb.EHolzVol_EfmmR, " & _
                "ResBaHieb.EHolzRestVol_EfmmR, ResBaHieb.EHolzNettoErloes, ResBaHieb.EHolzMwSt, " & _
                "ResBaHieb.EHolzSkonto, ResBaHieb.EHolzBruttoErloes, ResBaHieb.EHolzKosten, " & _
                "ResBaHieb.EHolzKostenFreierErloes, ResBaHieb.Datum, ResBaHieb.ProgDatum, " & _
                "ResBaHieb.ProgVersion, ResBaHieb.BaFremdID, ResBaHieb.WZProz, ResBaHieb.AbschlagPZ, " & _
                "ResBaHieb.WZNetto, ResBaHieb.EHolzVol_SrmmR, ResBaHieb.EHolzErloesProEfmE, " & _
                "ResBaHieb.EHolzKostenProEfmE, ResBaHieb.EHolzErloesProSrmE, ResBaHieb.EHolzKostenProSrmE " & _
                "FROM ResBaHieb WHERE IDHieb = ? AND IDBa = ? ;"

        'Definieren und ausführen Datenadapter und select-Kommando
        objCmd = New OleDbCommand(strSQL, cnnDbHieb)
        objPara1 = New OleDbParameter
        ' OleDb binds parameters by position and ignores their names, so they must be added in the
        ' order of the ? marks: IDHieb first, then IDBa.
        objPara1 = objCmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        objPara1.SourceColumn = "IDHieb"
        objPara1.Value = intHiebID
        objPara2 = objCmd.Parameters.Add("@IDBa", OleDbType.SmallInt)
        objPara2.SourceColumn = "IDBa"
        objPara2.Value = shtIdBa

        objAdpt = New OleDbDataAdapter(objCmd)

        dstRes = New DataSet

        If cnnDbHieb.State = ConnectionState.Open Then
            dstRes.Clear()
            objAdpt.Fill(dstRes, "ResBaHieb")
            'Kommando-Builder für Updates der Datenquelle
            cmdBuillderObj = New OleDbCommandBuilder(objAdpt)

            ' A matching row must exist; if the select returns no rows, Rows(0) throws before
            ' anything is written.
            rw1 = dstRes.Tables("ResBaHieb").Rows(0)

            With rw1
                .BeginEdit()
                .Item("NettoErloes") = ErloesNetto
                .Item("EHolzNettoErloes") = ErloesNettoEH
                .Item("Kosten") = Kosten
                .Item("EHolzKosten") = KostenEH
                ' Cost-free revenue is net revenue minus costs, for example 5000 - 1800 = 3200.
                .Item("KostenFreierErloes") = ErloesNetto - Kosten
                .Item("EHolzKostenFreierErloes") = ErloesNettoEH - KostenEH

                ' Revenue per Efm divides the gross energy-wood revenue already stored in the row,
                ' not the net value passed in, by the stored volume; for example 1200 / 40 = 30.
                ' Cost per Efm divides the passed KostenEH, for example 800 / 40 = 20. CSng throws
                ' on a null field, so these columns must hold values.
                If CSng(.Item("EHolzVol_EfmmR")) <> 0 Then
                    .Item("EHolzErloesProEfmE") = CSng(.Item("EHolzBruttoErloes")) / CSng(.Item("EHolzVol_EfmmR"))
                    .Item("EHolzKostenProEfmE") = KostenEH / CSng(.Item("EHolzVol_EfmmR"))
                Else
                    ' With zero volume the per-unit values are set to 0, so no division by zero
                    ' happens.
                    .Item("EHolzErloesProEfmE") = 0
                    .Item("EHolzKostenProEfmE") = 0
                End If
                ' The same calculation is repeated per Srm, using the stacked-volume column as the
                ' divisor.
                If CSng(.Item("EHolzVol_SrmmR")) <> 0 Then
                    .Item("EHolzErloesProSrmE") = CSng(.Item("EHolzBruttoErloes")) / CSng(.Item("EHolzVol_SrmmR"))
                    .Item("EHolzKostenProSrmE") = KostenEH / CSng(.Item("EHolzVol_SrmmR"))
                Else
                    .Item("EHolzErloesProSrmE") = 0
                    .Item("EHolzKostenProSrmE") = 0
                End If

                .EndEdit()
            End With

            ' Only the edited row is Modified, so a single UPDATE is sent to the database.
            objAdpt.Update(dstRes, "ResBaHieb")
            objAdpt = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Reads the net revenues of every species in a harvest into three Hashtables keyed by the row
    ''' position, starting at 0, in IDBa order.
    ''' </summary>
    Public Shared Sub ReadResBaHiebRecords_stillgelegt(ByVal intHiebID As Integer, _
                                          ByRef IDBa As Hashtable, _
                                          ByRef NettoErloes As Hashtable, _
                                          ByRef EHolzNettoErloes As Hashtable)
        ' BA ID ist hier fortlaufend 
        Dim intPos As Integer
        Dim strSQL As String
        Dim objCmd As New OleDbCommand
        Dim objReader As OleDbDataReader
        Dim objPara1 As New OleDbParameter

        strSQL = "SELECT IDBa, NettoErloes, EHolzNettoErloes FROM ResBaHieb WHERE IDHieb = ? " & _
                  " ORDER BY IDBa"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        objCmd.Connection = cnnDbHieb
        objCmd.CommandText = strSQL

        'Definieren und ausführen Datenadapter und select-Kommando
        objPara1 = objCmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        objPara1.SourceColumn = "IDHieb"
        objPara1.Value = intHiebID

        objReader = objCmd.ExecuteReader

        ' A null field adds no entry, so a position can be missing from one table while present in
        ' the others. Hashtable.Add throws if the passed tables already hold the same position
        ' keys.
        If objReader.HasRows Then
            While objReader.Read
                If Not objReader.IsDBNull(0) Then IDBa.Add(intPos, objReader.GetValue(0))
                If Not objReader.IsDBNull(1) Then NettoErloes.Add(intPos, objReader.GetValue(1))
                If Not objReader.IsDBNull(2) Then EHolzNettoErloes.Add(intPos, objReader.GetValue(2))
                intPos = intPos + 1
            End While
        End If
        ' The reader is closed so that later commands can run on the shared connection, because an
        ' open reader blocks further commands on it.
        If objReader IsNot Nothing AndAlso Not objReader.IsClosed Then objReader.Close()

    End Sub

    ''' <summary>
    ''' Appends the species ID, the net revenue and the energy-wood net revenue of every ResBaHieb
    ''' row of the harvest to three parallel lists. Position k in each list belongs to the same row.
    ''' </summary>
    Public Shared Sub ReadResBaHiebRecords(ByVal intHiebID As Integer, _
                                      ByRef IDBa As ArrayList, _
                                      ByRef NettoErloes As ArrayList, _
                                      ByRef EHolzNettoErloes As ArrayList)
        Dim intPos As Integer = 0
        Dim strSQL As String
        Dim objCmd As New OleDbCommand
        Dim objReader As OleDbDataReader
        Dim objPara1 As New OleDbParameter

        ' Ordering by IDBa gives the lists a stable order, so callers can rely on ascending
        ' species IDs.
        strSQL = "SELECT IDBa, NettoErloes, EHolzNettoErloes FROM ResBaHieb WHERE IDHieb = ? " & _
                  " ORDER BY IDBa"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        objCmd.Connection = cnnDbHieb
        objCmd.CommandText = strSQL

        'Definieren und ausführen Datenadapter und select-Kommando
        objPara1 = objCmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        objPara1.SourceColumn = "IDHieb"
        objPara1.Value = intHiebID

        objReader = objCmd.ExecuteReader
        If objReader.HasRows Then
            While objReader.Read
                ' Null fields are added as Nothing, so the three lists keep the same length
                ' and indexes line up. The lists are appended to, not cleared.
                If objReader.IsDBNull(0) Then IDBa.Add(Nothing) Else IDBa.Add(objReader.GetValue(0))
                If objReader.IsDBNull(1) Then NettoErloes.Add(Nothing) Else NettoErloes.Add(objReader.GetValue(1))
                If objReader.IsDBNull(2) Then EHolzNettoErloes.Add(Nothing) Else EHolzNettoErloes.Add(objReader.GetValue(2))
                intPos = intPos + 1
            End While
        End If

        ' Closing here releases the shared connection for the next command.
        If objReader IsNot Nothing AndAlso Not objReader.IsClosed Then objReader.Close()

    End Sub

    ''' <summary>
    ''' Loads all rows of IniM0FormigkeitBaum into a table and passes the table to the adapter's
    ''' Update, which writes only rows whose state marks them as changed. On either failure it fills
    ''' strMsg, shows it in a message box and returns; strMsg is not touched on success.
    ''' </summary>
    Public Shared Sub EditModellbaum(ByRef Modell As ModellBaum, ByRef strMsg As String)

        Dim PoDSet1 As DataSet
        Dim PoDset2 As DataTable
        Dim cmdBuillder As OleDbCommandBuilder
        Dim FROMIGKEITDBADA As OleDbDataAdapter
        Dim strSql As String
        Dim rws As DataRowCollection
        Dim row As DataRow
        Dim i As Int32
        Dim objUpdateCMD As OleDbCommand

        strSql = "SELECT IDBa, BHD, D7, H, Bemerkung, EingabeDatum, " & _
                    "IDFormigkeit, FormigkeitZahl " & _
                "FROM IniM0FormigkeitBaum " & _
                "ORDER BY IDBa"


        'Datenadapter und Datentabelle füllen
        FROMIGKEITDBADA = New OleDbDataAdapter(strSql, cnnDbHieb)
        ' The builder is created before filling and supplies the INSERT, UPDATE and DELETE
        ' commands that Update uses.
        cmdBuillder = New OleDbCommandBuilder(FROMIGKEITDBADA)
        PoDset2 = New DataTable

        'Wenn die Connection zur DB JOB nicht geöffnet ist, öffnen
        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        'Connection zur DB JOB unbedingt prüfen
        If cnnDbHieb.State = ConnectionState.Open Then

            Try
                ' Fill adds every row of the table in IDBa order; there is no filter.
                FROMIGKEITDBADA.Fill(PoDset2)

                With PoDset2
                    'Jede Zeile in der Tabelle erfassen.   
                    For i = 0 To .Rows.Count - 1
                        row = .Rows(i)
                        row.BeginEdit()

                        row.EndEdit()
                    Next
                End With

            Catch ex As Exception
                ' The error text is handed back through strMsg as well as shown, so the caller can
                ' react to it after the message box is closed.
                strMsg = "Dataset FORMIGKEIT nicht gefüllt. " + ex.Message
                MsgBox(strMsg)
                Exit Sub
            End Try

            'UPDATE in der DB JOB ausführen
            If cnnDbHieb.State = ConnectionState.Closed Then
                cnnDbHieb.Open()
            End If

            Try
                ' Update needs the table's key among the selected columns in order to build its
                ' UPDATE and DELETE statements.
                FROMIGKEITDBADA.Update(PoDset2)
            Catch ex As Exception
                strMsg = "Dataset-Änderungen nicht in DB schreibbar. " + ex.Message
                MsgBox(strMsg)
                Exit Sub
            End Try

            objUpdateCMD = cmdBuillder.GetUpdateCommand()


        End If


    End Sub


    ''' <summary>
    ''' Removes a table from the work database. The name is placed into the statement text
    ''' unchanged, so it must be a table name that Jet accepts as written.
    ''' </summary>
    Public Shared Sub DropWorkTabelle(ByVal Tabellenname As String)

        Dim strSQL As String
        Dim objCommand As OleDbCommand

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        strSQL = "DROP TABLE " & Tabellenname

        objCommand = New OleDbCommand(strSQL, cnnDbWork)

        ' If the table does not exist, the provider raises an error here.
        objCommand.ExecuteNonQuery()

    End Sub


    ''' <summary>
    ''' Runs a saved query of the work database by its name; with CommandType.StoredProcedure the
    ''' name alone is the command text.
    ''' </summary>
    Public Shared Sub AbfrageExecuteByName(ByVal AbfrageName As String)
        Dim strSQL As String
        Dim cmd As OleDbCommand

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        strSQL = AbfrageName
        cmd = New OleDbCommand(strSQL, cnnDbWork)
        cmd.CommandType = CommandType.StoredProcedure

        cmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Runs a saved query of the work database that takes one parameter, the harvest ID.
    ''' </summary>
    Public Shared Sub AbfrageExecuteByNamePara(ByVal AbfrageName As String, ByVal intHiebID As Integer)
        Dim strSQL As String
        Dim cmd As OleDbCommand

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        strSQL = AbfrageName
        cmd = New OleDbCommand(strSQL, cnnDbWork)
        cmd.CommandType = CommandType.StoredProcedure

        ' The parameter is bound by position, so the query's first parameter receives the harvest
        ' ID whatever it is named. AddWithValue infers an integer type from the Integer value.
        cmd.Parameters.AddWithValue("@paraHieb", intHiebID)
        cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Builds the table Holzpreise in the database at PfadDbWork from the price definitions of the
    ''' harvest database.
    ''' </summary>
    Public Shared Sub ErzeugeHolzpreise(ByVal PfadDbWork As String)
        Dim strSQL As String
        Dim objCommand As OleDbCommand

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        ' Single quotes in the path are doubled so that the path stays one quoted literal, for
        ' example O'Brien becomes O''Brien. The RIGHT and LEFT joins keep prices that lack a
        ' forestry office or class prices, which leaves those columns null. SELECT INTO creates
        ' the target table, so Holzpreise must not already exist there.
        strSQL = "SELECT Vor5Holzpreise.HerkunftID, Def1Forstamt.ForstamtName, " & _
                    "Vor5Holzpreise.IDPreis, Vor5Holzpreise.BaID, Def1BaZuordnung.Germ AS Baumart, " & _
                    "Vor5Holzpreise.HKSSorteID, DefM4HKSSorte.Germ AS HKSSorte, " & _
                    "Vor5Holzpreise.Sortiment, Vor5Holzpreise.GueteID, Def1Gueteklassen.Guete, " & _
                    "Vor5Holzpreise.FlagDPreis, Vor5Holzpreise.Dpreis, Vor5KLPreise.HKSKlID, " & _
                    "Def1KlasseHKS.HKSKlName AS HKSKl, Vor5KLPreise.Preis " & _
                "INTO Holzpreise IN '" & Replace(PfadDbWork, "'", "''") & "' " & _
                "FROM (DefM4HKSSorte INNER JOIN (Def1Gueteklassen " & _
                    "INNER JOIN (Def1Forstamt RIGHT JOIN (Def1BaZuordnung " & _
                    "INNER JOIN Vor5Holzpreise ON Def1BaZuordnung.IDBa = Vor5Holzpreise.BaID) " & _
                    "ON Def1Forstamt.IDHerkunft = Vor5Holzpreise.HerkunftID) " & _
                    "ON Def1Gueteklassen.IDGuete = Vor5Holzpreise.GueteID) " & _
                    "ON DefM4HKSSorte.IDHKSSO = Vor5Holzpreise.HKSSorteID) LEFT JOIN (Def1KlasseHKS " & _
                    "RIGHT JOIN Vor5KLPreise ON Def1KlasseHKS.IDHKSKl = Vor5KLPreise.HKSKlID) " & _
                    "ON Vor5Holzpreise.IDPreis = Vor5KLPreise.IDPreis;"

        objCommand = New OleDbCommand(strSQL, cnnDbHieb)

        objCommand.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Copies the model trees of one harvest into the new work table tmpBHDStufe, taking them from
    ''' M2ModellBaum for menu 2 and from M3ModellBaum for menu 3. Menu 3 adds the two top-diameter
    ''' volume columns.
    ''' </summary>
    Public Shared Sub ErzeugetmpBHDStufe(ByRef intMenueNr As Short, ByVal intHiebID As Integer)

        Dim strSQL As String = String.Empty
        Dim objCommand As OleDbCommand
        Dim objPara1 As OleDbParameter

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        Select Case intMenueNr
            Case 2
                ' Subtracting 0.4999999 before rounding turns the diameter into its
                ' whole-centimetre class: 34.7 gives 34.2000001 and rounds to 34, and 34.0 gives
                ' 33.5000001 and rounds to 34.
                strSQL = "SELECT IDHieb, IDBa, IDKollektiv,  " & _
                        " Round([M2_Bhd_cmmR]-0.4999999,0) AS BHD, M2_Anzahl, M2_Hoehe_m, " & _
                        "M2_SL_m, M2_VolDerb_EfmmR, M2_VolDerb_EfmoR, M2_VolVorrat_Vfm, " & _
                        "M2_D7_cmmR, M2_VolBaum_EfmmR " & _
                        " INTO tmpBHDStufe FROM M2ModellBaum " & _
                        "WHERE (((IDHieb)= ? ));"
            Case 3
                strSQL = "SELECT IDHieb, IDBa, IDKollektiv,  " & _
                        " Round([M2_Bhd_cmmR]-0.4999999,0) AS BHD, M2_Anzahl, M2_Hoehe_m, " & _
                        "M2_SL_m, M2_VolDerb_EfmmR, M2_VolDerb_EfmoR, M2_VolVorrat_Vfm, " & _
                        "M2_D7_cmmR, M2_VolBaum_EfmmR, " & _
                        " M3_VolAZopf_EfmmR, M3_VolAZopf_EfmoR " & _
                        " INTO tmpBHDStufe FROM M3ModellBaum " & _
                        "WHERE (((IDHieb)= ? ));"

        End Select

        ' Any other menu number leaves the command text empty, and executing the command then
        ' fails.
        objCommand = New OleDbCommand(strSQL, cnnDbWork)

        objPara1 = New OleDbParameter
        objPara1 = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objPara1.SourceColumn = "IDHieb"
        objPara1.Value = intHiebID

        ' SELECT INTO fails if tmpBHDStufe already exists, so DropWorkTabelle("tmpBHDStufe") has
        ' to run on the same work connection before a second call.
        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then objCommand = Nothing

    End Sub

    ''' <summary>
    ''' Runs any select on the work database and returns the result in a new DataTable through
    ''' tblRes.
    ''' </summary>
    Public Shared Sub ReadtmpBHDStufe(ByVal strSQL As String, _
                                   ByRef tblRes As DataTable)

        Dim objAdpt As OleDbDataAdapter
        Dim objCommand As New OleDbCommand

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()


        objCommand = New OleDbCommand(strSQL, cnnDbWork)
        objAdpt = New OleDbDataAdapter(objCommand)


        ' tblRes is replaced only inside this branch; otherwise the caller's value stays as it
        ' was.
        If cnnDbWork.State = ConnectionState.Open Then
            'Tabellentypen im Dataset erzeugen
            tblRes = New DataTable

            objAdpt.Fill(tblRes)
            ' This is the only method here that closes its connection. Later work-database calls
            ' reopen it through their closed-state check.
            cnnDbWork.Close()
        End If

        If Not objAdpt Is Nothing Then
            objAdpt = Nothing
        End If

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Groups tmpBHDStufe by harvest, species, collective and diameter class. Each group is
    ''' appended as a new ResBhdVolumen row with its tree count, its mean height and branch-free
    ''' length, and its summed volumes.
    ''' </summary>
    Public Shared Sub InsertResBhdVolumen(ByVal intMenueNr As Short, ByVal intHiebID As Integer)
        Dim tblRes As DataTable = Nothing
        Dim dw As DataRow
        Dim strSelect, strSQL As String
        Dim I As Integer
        Dim objPara1 As New OleDbParameter
        Dim objCmd As OleDbCommand
        Dim objAdpt As OleDbDataAdapter
        Dim dstRes As DataSet


        ' Überführen von Daten nach ResBhdVolumen
        strSelect = String.Empty
        Select Case intMenueNr
            Case 2
                ' Each volume is multiplied by M2_Anzahl before summing, because one model-tree
                ' row stands for that many trees. SumH and SumSL are weighted sums that are later
                ' divided by n to give means.
                strSelect = "SELECT IDHieb, IDBa, IDKollektiv, BHD, Sum(M2_Anzahl) AS n, " & _
                            "Sum([M2_Hoehe_m]*[M2_Anzahl]) AS SumH, " & _
                            "Sum([M2_SL_m]*[M2_anzahl]) AS SumSL, " & _
                            "Sum(M2_VolDerb_EfmmR*[M2_Anzahl]) AS VolDerbmR, " & _
                            "Sum(M2_VolDerb_EfmoR*[M2_Anzahl]) AS VolDerboR, " & _
                            "Sum(M2_VolVorrat_Vfm*[M2_Anzahl]) AS VolVorrat, " & _
                            "Sum(M2_VolBaum_EfmmR*[M2_Anzahl]) AS VolBaum " & _
                            "FROM tmpBHDStufe " & _
                            "GROUP BY IDHieb, IDBa, IDKollektiv, BHD;"

            Case 3

                strSelect = "SELECT IDHieb, IDBa, IDKollektiv, BHD, Sum(M2_Anzahl) AS n, " & _
                            "Sum([M2_Hoehe_m]*[M2_Anzahl]) AS SumH, " & _
                            "Sum([M2_SL_m]*[M2_anzahl]) AS SumSL, " & _
                            "Sum(M2_VolDerb_EfmmR*[M2_Anzahl]) AS VolDerbmR, " & _
                            "Sum(M2_VolDerb_EfmoR*[M2_Anzahl]) AS VolDerboR, " & _
                            "Sum(M2_VolVorrat_Vfm*[M2_Anzahl]) AS VolVorrat, " & _
                            "Sum(M2_VolBaum_EfmmR*[M2_Anzahl]) AS VolBaum, " & _
                            "Sum(M3_VolAZopf_EfmoR*[M2_Anzahl]) AS VolAZopfoR, " & _
                            "Sum(M3_VolAZopf_EfmmR*[M2_Anzahl]) AS VolAZopfmR " & _
                            "FROM tmpBHDStufe " & _
                            "GROUP BY IDHieb, IDBa, IDKollektiv, BHD;"
        End Select

        ' The grouped rows come from the work database, and the connection to it is closed after
        ' this call.
        ReadtmpBHDStufe(strSelect, tblRes)

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        strSQL = "SELECT ResBHDVolumen.IDHieb, ResBHDVolumen.IDBa, ResBHDVolumen.IDKollektiv, " & _
           "ResBHDVolumen.BHDStufe_cmmR, ResBHDVolumen.mAstfreieSL_m, ResBHDVolumen.Anzahl, " & _
           "ResBHDVolumen.mHoehe_m, ResBHDVolumen.VolVorrat_Vfm, ResBHDVolumen.VolDerb_EfmoR, " & _
           "ResBHDVolumen.VolDerb_EfmmR, ResBHDVolumen.VolAzopf_EfmoR, " & _
           "ResBHDVolumen.VolAzopf_EfmmR, ResBHDVolumen.VolBaum_EfmmR " & _
           "FROM ResBhdVolumen WHERE IDHieb = ? ;"

        'Definieren und ausführen Datenadapter und select-Kommando
        objCmd = New OleDbCommand(strSQL, cnnDbHieb)
        objPara1 = objCmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        objPara1.SourceColumn = "IDHieb"
        objPara1.Value = intHiebID

        objAdpt = New OleDbDataAdapter(objCmd)

        dstRes = New DataSet

        ' The existing rows of the harvest are loaded only to give the table its schema and the
        ' builder its commands. They are not removed, so calling this twice appends the groups
        ' again unless DeleteResBhdVolumen runs first.
        If cnnDbHieb.State = ConnectionState.Open Then
            dstRes.Clear()
            objAdpt.Fill(dstRes, "ResBhdVolumen")
            'Kommando-Builder für Updates der Datenquelle
            Dim cmdBuillderObj As OleDbCommandBuilder
            cmdBuillderObj = New OleDbCommandBuilder(objAdpt)

            'insert auszugeführt
            For I = 0 To tblRes.Rows.Count - 1
                dw = tblRes.Rows(I)

                ' NewRow takes the columns from the filled table, so the column names used below
                ' must match the select list above.
                Dim rw1 As DataRow = dstRes.Tables("ResBhdVolumen").NewRow()
                rw1("IDHieb") = dw("IDHieb")
                rw1("IDBa") = dw("IDBa")
                rw1("IDKollektiv") = dw("IDKollektiv")
                rw1("BhdStufe_cmmR") = dw("Bhd")
                ' The mean is rounded to one decimal place: SumSL 125 over n 4 gives 312.5 + 0.5 =
                ' 313, and Int(313) * 0.1 = 31.3. n must not be zero.
                rw1("mAstfreieSL_m") = Int(CSng(dw("SumSL")) * 10 / CInt(dw("n")) + 0.5) * 0.1
                rw1("mHoehe_m") = Int(CSng(dw("SumH")) * 10 / CInt(dw("n")) + 0.5) * 0.1
                rw1("Anzahl") = dw("n")
                rw1("VolVorrat_Vfm") = dw("VolVorrat")
                rw1("VolDerb_EfmoR") = dw("VolDerboR")
                rw1("VolDerb_EfmmR") = dw("VolDerbmR")
                rw1("VolBaum_EfmmR") = dw("VolBaum")
                ' Only menu 3 has the top-diameter sums, so for menu 2 these columns stay null in
                ' the new rows.
                If intMenueNr = 3 Then
                    rw1("VolAZopf_EfmoR") = dw("VolAZopfoR")
                    rw1("VolAZopf_EfmmR") = dw("VolAZopfmR")
                End If
                dstRes.Tables("ResBhdVolumen").Rows.Add(rw1)
            Next

            ' Every added row is in the Added state, so Update sends one INSERT per group through
            ' the builder.
            objAdpt.Update(dstRes, "ResBhdVolumen")
            If Not cmdBuillderObj Is Nothing Then
                cmdBuillderObj = Nothing
            End If

            If Not objAdpt Is Nothing Then
                objAdpt = Nothing
            End If

            If Not dstRes Is Nothing Then
                dstRes = Nothing
            End If

        End If
    End Sub

    ''' <summary>
    ''' Deletes every ResBhdVolumen row of the harvest, so that InsertResBhdVolumen can then write
    ''' the groups without duplicates.
    ''' </summary>
    Public Shared Sub DeleteResBhdVolumen(ByVal HiebID As Integer)
        Dim strSQL As String
        Dim objParam As OleDbParameter ' Datenbankparameter
        Dim objCommand As OleDbCommand

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        ' The start of the statement comes from the shared strDelete; only the table and the
        ' filter are added here.
        strSQL = strDelete & " FROM ResBhdVolumen" & _
                    " WHERE IDHieb = ? "
        objCommand = New OleDbCommand(strSQL, cnnDbHieb)
        objParam = New OleDbParameter
        objParam = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objParam.SourceColumn = "IDHieb"
        objParam.Value = HiebID

        objCommand.ExecuteNonQuery()

        If Not objCommand Is Nothing Then
            objCommand = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reads the lots of one harvest, species and collective together with their prices, class
    ''' prices and class diameter bounds, for use in valuing lots by HKS class.
    ''' </summary>
    Public Shared Sub ReadLosWertnachHKS(ByVal AktuellerKey As stcKeyKollektiv, ByRef tblLosWertHKS As DataTable)
        Dim strSQL As String
        Dim objParams As New OleDbParameter
        Dim objCommand As OleDbCommand
        Dim objAdpt As OleDbDataAdapter

        ' The INNER JOIN keeps only prices that have a matching M4Los lot. The LEFT JOINs keep
        ' prices without class prices, which leaves Preis, VonDM_cm and BisDm_cm null. Sorting by
        ' lot and quality groups the rows for sequential processing.
        strSQL = "SELECT M5Holzpreise.IDHieb, M5Holzpreise.IDBa, M5Holzpreise.IDKollektiv, " & _
                        "M5Holzpreise.IDLosNr, M5Holzpreise.IDGuete,  M5Holzpreise.FlagDPreis, " & _
                        "M5Holzpreise.Dpreis, M5KLPreise.Preis, Def1KlasseHKS.VonDM_cm, Def1KlasseHKS.BisDm_cm, " & _
                        " M4Los.DmMin_cm, M4Los.DmMax_cm " & _
                        " FROM M4Los INNER JOIN ((M5Holzpreise LEFT JOIN M5KLPreise ON " & _
                        "(M5Holzpreise.IDGuete = M5KLPreise.IDGuete) AND " & _
                        " (M5Holzpreise.IDLosNr = M5KLPreise.IDLosNr) AND (M5Holzpreise.IDKollektiv = M5KLPreise.IDKollektiv) AND " & _
                        " (M5Holzpreise.IDBa = M5KLPreise.IDBa) AND (M5Holzpreise.IDHieb = M5KLPreise.IDHieb)) " & _
                        " LEFT JOIN Def1KlasseHKS ON M5KLPreise.HKSKlID = Def1KlasseHKS.IDHKSKl) " & _
                        " ON (M4Los.IDLosNr = M5Holzpreise.IDLosNr) AND (M4Los.IDKollektiv = M5Holzpreise.IDKollektiv) " & _
                        " AND (M4Los.IDBa = M5Holzpreise.IDBa) AND (M4Los.IDHieb = M5Holzpreise.IDHieb)" & _
                        " WHERE (M5Holzpreise.IDHieb = ? AND M5Holzpreise.IDBa = ? AND M5Holzpreise.IDKollektiv = ?) " & _
                        "ORDER BY M5Holzpreise.IDHieb, M5Holzpreise.IDBa, M5Holzpreise.IDKollektiv, " & _
                        "M5Holzpreise.IDLosNr, M5Holzpreise.IDGuete;"

        'Definieren und ausführen Datenadapter und select-Kommando
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        objCommand = New OleDbCommand(strSQL, cnnDbHieb)
        ' The parameters are added in the order of the ? marks: harvest, species, then collective.
        objParams = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objParams.SourceColumn = "IDHieb"
        objParams.Value = AktuellerKey.IdHieb
        objParams = objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        objParams.SourceColumn = "IDBa"
        objParams.Value = AktuellerKey.IdBa
        objParams = objCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        objParams.SourceColumn = "IDKollektiv"
        objParams.Value = AktuellerKey.IdKollektiv
        objAdpt = New OleDbDataAdapter(objCommand)

        'Tabellentypen im Dataset erzeugen
        If cnnDbHieb.State = ConnectionState.Open Then
            ' A new table is created on each call, so earlier results passed in through
            ' tblLosWertHKS are replaced rather than extended.
            tblLosWertHKS = New DataTable
            objAdpt.Fill(tblLosWertHKS)
        End If

    End Sub

    ''' <summary>
    ''' Reads the lot-value entries of one harvest, species and collective from M5LosWert into a new
    ''' DataTable.
    ''' </summary>
    Public Shared Sub ReadM5LosWert(ByVal AktuellerKey As stcKeyKollektiv, ByRef tblM5LosWert As DataTable)

        Dim strSQL As String
        Dim objParams As New OleDbParameter
        Dim objCommand As OleDbCommand
        Dim objAdpt As OleDbDataAdapter

        ' The sort runs from lot and quality down to length, diameter range and optimisation flag,
        ' so entries of the same lot arrive together in a fixed order.
        strSQL = "SELECT M5LosWert.IDHieb, M5LosWert.IDBa, M5LosWert.IDKollektiv, " & _
                    "M5LosWert.IDLosNr, M5LosWert.IDGuete, M5LosWert.Laenge_cm, " & _
                    "M5LosWert.Dmin_mm, M5LosWert.Dmax_mm, M5LosWert.WertOptimierung " & _
                    "FROM M5LosWert WHERE (IDHieb = ? AND IDBa = ? AND IDKollektiv = ?) " & _
                    " ORDER BY  IDLosNr, IDGuete, Laenge_cm, Dmin_mm, Dmax_mm, WertOptimierung; "

        'Definieren und ausführen Datenadapter und select-Kommando
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        objCommand = New OleDbCommand(strSQL, cnnDbHieb)
        objParams = objCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objParams.SourceColumn = "IDHieb"
        objParams.Value = AktuellerKey.IdHieb
        objParams = objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        objParams.SourceColumn = "IDBa"
        objParams.Value = AktuellerKey.IdBa
        objParams = objCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        objParams.SourceColumn = "IDKollektiv"
        objParams.Value = AktuellerKey.IdKollektiv
        objAdpt = New OleDbDataAdapter(objCommand)

        If cnnDbHieb.State = ConnectionState.Open Then
            ' tblM5LosWert is replaced only when the connection is open, which the check above
            ' normally ensures.
            tblM5LosWert = New DataTable
            objAdpt.Fill(tblM5LosWert)
        End If

    End Sub

End Class
