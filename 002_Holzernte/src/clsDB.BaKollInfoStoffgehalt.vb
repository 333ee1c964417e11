' Shared OleDb data-access methods of clsDB read and update harvest records in the hieb database.
' Nearly all of them run on the shared connection clsGlobal.cnnDbHieb, and GetDataHiebe uses
' clsDB.DBConnection1 instead. Each method opens its connection only when it is closed and leaves
' it open afterwards, so the next call finds it ready. The two M2BaKollInfo updates change the row
' keyed by IDHieb, IDBa and IDKollektiv. KorrekturM6ZuschlagBaumEST rewrites the surcharge rows of
' one tree species. The read methods return scalars through ByRef arguments or fill DataTables for
' the Stoffgehalt calculation.
Imports System.Data.OleDb

Partial Public Class clsDB

    '---------------------------------------------------------------------
    'Connection to Database(s)
    '---------------------------------------------------------------------

#Region "Update Objekte"

    ''' <summary>
    ''' Update - Daten einer bestimmten Baumart, Kollektiv
    ''' </summary>
    ''' <param name="HiebID"></param>
    ''' <param name="BaumartID"></param>
    ''' <param name="KollektivID"></param>
    Public Shared Function UpdateDataM2BaKollInfo(ByVal HiebID As Integer, _
                                                  ByVal BaumartID As Short, _
                                                  ByVal KollektivID As Short, _
                                                  ByVal mBHD As Short, _
                                                  ByVal mHoehe As Single, _
                                                  ByVal Aushieb As Single, _
                                                  ByVal EinheitAushiebID As Short, _
                                                  ByVal SchaetzArtID As Short, _
                                                  ByVal HoehenArtID As Short, _
                                                  ByVal VerteilungsbreiteID As Short, _
                                                  ByVal KurveNr As Short, _
                                                  ByVal BHDVon As Short, _
                                                  ByVal BHDBis As Short, _
                                                  ByVal strBHDVonBis As String) As Integer

        Dim intCntRowsAffected As Integer = 0
        Dim strSql As String

        'Connection prüfen
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            ' Opening happens only from the Closed state, and the connection is left open on
            ' return because other methods here reuse it.
            clsGlobal.cnnDbHieb.Open()
        End If

        ' Most values are concatenated into the SQL text, some inside quotes. Only BHDVonBis and
        ' the three key columns use ? placeholders. OleDb binds ? by position, so the parameters
        ' must be added in the order BHDVonBis, IDHieb, IDBa, IDKollektiv.
        strSql = "UPDATE M2BaKollInfo SET mBHD_cmmR = '" & mBHD & "', Aushieb = '" & Aushieb & _
                                        "', EinheitAushiebID = " & EinheitAushiebID & ", SchaetzArtID = " & SchaetzArtID & _
                                        ", VerteilungsbreiteID = " & VerteilungsbreiteID & ", KurvenNr = " & KurveNr & _
                                        ", BHDVon = '" & BHDVon & "', BHDBis = '" & BHDBis & "', BHDVonBis = ? "

        ' The height columns are written only for a positive mean height. With mHoehe = 0 the
        ' stored mHoehe_m and HoehenArtID stay unchanged, and the HoehenArtID argument is ignored.
        If mHoehe > 0 Then
            strSql &= ", mHoehe_m = '" & mHoehe & "', HoehenArtID = " & HoehenArtID
        End If

        ' The WHERE clause is appended after the optional height part. This keeps the three key
        ' placeholders after BHDVonBis, matching the parameter order below.
        strSql &= " WHERE ((IDHieb = ? ) AND (IDBa = ? ) AND (IDKollektiv = ? ))"

        Dim cmdUpdateM2 As New OleDbCommand(strSql, clsGlobal.cnnDbHieb)
        Dim prmUpdateM2 As New OleDbParameter

        ' The parameter name is not matched against the SQL; only its position as the first
        ' parameter ties it to BHDVonBis = ?.
        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@BHDVonBis", OleDbType.VarWChar)
        prmUpdateM2.SourceColumn = "BHDVonBis"
        ' A Nothing range text is stored as an empty string rather than NULL.
        prmUpdateM2.Value = If(strBHDVonBis, String.Empty)

        ' The key parameters follow in WHERE-clause order: Hieb, then species, then collective.
        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmUpdateM2.SourceColumn = "IDHieb"
        prmUpdateM2.Value = HiebID

        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        prmUpdateM2.SourceColumn = "BaumartID"
        prmUpdateM2.Value = BaumartID

        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@KollektivID", OleDbType.SmallInt)
        prmUpdateM2.SourceColumn = "KollektivID"
        prmUpdateM2.Value = KollektivID

        ' The number of changed rows is returned as is. It is 0 when no M2BaKollInfo row exists
        ' for this key, so the caller can detect a missing row.
        intCntRowsAffected = cmdUpdateM2.ExecuteNonQuery

        If Not cmdUpdateM2 Is Nothing Then
            cmdUpdateM2 = Nothing
        End If

        Return intCntRowsAffected

    End Function

    ''' <summary>
    ''' Reads the Kennung and FlagMitGueten of the M0SerienZuordnung entry whose HiebIdNeu matches,
    ''' and returns both through the ByRef arguments.
    ''' </summary>
    Public Shared Sub ReadM0SerienZuordnung(ByVal HiebIDneu As Integer, ByRef KennungBestand As String, ByRef FlagMitGueten As Boolean)

        Dim cmdRead As New OleDbCommand
        Dim strSql As String
        Dim drReader As OleDbDataReader
        Dim prmReader As New OleDb.OleDbParameter

        ' Defaults are set first, so no matching row or a NULL column yields an empty Kennung and
        ' False.
        KennungBestand = String.Empty
        FlagMitGueten = False

        strSql = "SELECT Kennung, FlagMitGueten" & _
                        " FROM M0SerienZuordnung" & _
                        " WHERE HiebIdNeu = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmdRead.Connection = clsGlobal.cnnDbHieb
        cmdRead.CommandText = strSql

        'Parameter
        prmReader = cmdRead.Parameters.Add("@HiebIdNeu", OleDbType.Integer)
        prmReader.SourceColumn = "HiebIdNeu"
        prmReader.Value = HiebIDneu

        'Datenreader
        drReader = cmdRead.ExecuteReader()

        ' Only the first row is read. Any further rows with the same HiebIdNeu are ignored.
        If drReader.HasRows Then
            drReader.Read()
            If Not drReader.IsDBNull(0) Then
                ' GetValue returns Object, and the assignment converts it to String implicitly.
                KennungBestand = drReader.GetValue(0)
            End If
            If Not drReader.IsDBNull(1) Then
                FlagMitGueten = drReader.GetBoolean(1)
            End If
        End If

        ' The reader is closed because the shared connection stays open. A connection with an open
        ' data reader cannot execute further commands.
        If Not drReader Is Nothing Then
            If Not drReader.IsClosed Then
                drReader.Close()
            End If
            drReader = Nothing
        End If

        If Not prmReader Is Nothing Then
            prmReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns M4_SortierungsartID of the Hieb from M1HiebID, or 0 when the Hieb has no row or the
    ''' column is NULL.
    ''' </summary>
    Public Shared Function GetSortierungsArt(ByVal intHiebID As Integer) As Short
        Dim cmdRead As New OleDbCommand
        Dim strSql As String
        Dim drReader As OleDbDataReader
        Dim prmReader As New OleDbParameter

        Dim shtSortierungsartID As Short = 0

        strSql = "SELECT M4_SortierungsartID FROM M1HiebID WHERE IDHieb = ? ;"

        'Connection prüfen
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmdRead.Connection = clsGlobal.cnnDbHieb
        cmdRead.CommandText = strSql

        'Parameter
        prmReader = cmdRead.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmReader.SourceColumn = "IDHieb"
        prmReader.Value = intHiebID

        'DataReader
        drReader = cmdRead.ExecuteReader()

        If drReader.HasRows Then
            drReader.Read()
            If Not drReader.IsDBNull(0) Then
                ' CShort converts whatever numeric type the provider returns for this column.
                shtSortierungsartID = CShort(drReader.GetValue(0))
            End If
        End If

        ' The reader is closed so that later commands on cnnDbHieb can run.
        If Not drReader.IsClosed Then
            drReader.Close()
        End If

        If Not prmReader Is Nothing Then
            prmReader = Nothing
        End If

        Return shtSortierungsartID

    End Function

    ''' <summary>
    ''' Update - Daten einer bestimmten Baumart, Kollektiv aus M0Daten
    ''' </summary>
    ''' <param name="HiebID"></param>
    ''' <param name="BaumartID"></param>
    ''' <param name="KollektivID"></param>
    Public Shared Function UpdateDataM2BaKollInfoSoTa(ByVal HiebID As Integer, _
                                                  ByVal BaumartID As Short, _
                                                  ByVal KollektivID As Short, _
                                                  ByVal mBHD As Short, _
                                                  ByVal mHoehe As Single, _
                                                  ByVal KurveNr As Short, _
                                                  ByVal BHDVon As Short, _
                                                  ByVal BHDBis As Short, _
                                                  ByVal strBHDVonBis As String, _
                                                  ByVal oSoTa As clsSortenTafel, _
                                                  ByVal HStufeID As Short) As Integer

        ' The row count from ExecuteNonQuery is returned, as in UpdateDataM2BaKollInfo.
        Dim intCntRowsAffected As Integer = 0
        Dim strSql As String

        'Connection prüfen
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        ' Unlike UpdateDataM2BaKollInfo, this update always writes mHoehe_m and HoehenArtID, even
        ' when the height is 0. Most other columns come from oSoTa, so oSoTa must not be Nothing.
        ' BHDVonBis is again the only ? before WHERE, so the parameter order matches the first
        ' update method.
        strSql = "UPDATE M2BaKollInfo SET mBHD_cmmR = '" & mBHD & "', mHoehe_m = '" & mHoehe & _
                                        "', EinheitAushiebID = " & oSoTa.IDEinheitAushieb & ", SchaetzArtID = " & oSoTa.SchaetzartID & _
                                        ", VerteilungsbreiteID = " & oSoTa.IDVerteilungsBreite & ", KurvenNr = " & KurveNr & _
                                        ", BHDVon = '" & BHDVon & "', BHDBis = '" & BHDBis & "', BHDVonBis = ?, HoehenArtID = " & oSoTa.HoehenArtID & _
                                        ", HStufeID = " & HStufeID & ", FStufeID = " & oSoTa.FormigkeitID & ", SLaenge = " & oSoTa.AstfreieSchaftlaenge & _
                                        ", EinheitSLID = " & oSoTa.EinheitAstfreieSchaftlaenge & ", Aushieb = '" & oSoTa.Aushiebsmenge & "', MessHoehe_m = '" & oSoTa.MessHoehe_m & _
                                        "', M3_KroneNutz_pz = '" & oSoTa.KronennutzungsGrad_Prozent & "' "


        ' The key placeholders come last, after BHDVonBis = ?, so the Hieb, species and collective
        ' parameters are added after it.
        strSql &= " WHERE ((IDHieb = ? ) AND (IDBa = ? ) AND (IDKollektiv = ? ))"

        Dim cmdUpdateM2 As New OleDbCommand(strSql, clsGlobal.cnnDbHieb)
        Dim prmUpdateM2 As New OleDbParameter

        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@BHDVonBis", OleDbType.VarWChar)
        prmUpdateM2.SourceColumn = "BHDVonBis"
        ' Nothing becomes an empty string here as well, never NULL.
        prmUpdateM2.Value = If(strBHDVonBis, String.Empty)

        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmUpdateM2.SourceColumn = "IDHieb"
        prmUpdateM2.Value = HiebID

        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        prmUpdateM2.SourceColumn = "BaumartID"
        prmUpdateM2.Value = BaumartID

        prmUpdateM2 = cmdUpdateM2.Parameters.Add("@KollektivID", OleDbType.SmallInt)
        prmUpdateM2.SourceColumn = "KollektivID"
        prmUpdateM2.Value = KollektivID

        ' Affects at most the rows of the one Hieb, species and collective key, and returns how
        ' many were changed.
        intCntRowsAffected = cmdUpdateM2.ExecuteNonQuery

        If Not cmdUpdateM2 Is Nothing Then
            cmdUpdateM2 = Nothing
        End If

        Return intCntRowsAffected

    End Function

    ''' <summary>
    ''' Korrektur der Zuschlagsart, wenn Einigung nach BHD getroffen wurde!
    ''' </summary>
    ''' <param name="shtIdHoehenStufeNeu"></param>
    ''' <param name="intHiebID"></param>
    ''' <param name="shtBaumartID"></param>
    Public Shared Sub KorrekturM6ZuschlagBaumEST(ByVal shtIdHoehenStufeNeu As Short, ByVal intHiebID As Integer, ByVal shtBaumartID As Short)

        ' Rewrites the height step of every M6ZuschlagBaumESTuKSV row for one Hieb and species.
        ' SummeZuschlagB is shifted by the difference between the old and new step amounts.
        Dim strSQL As String = String.Empty
        ' The table maps height step IDs 1 to 4 to the amount each step contributes to
        ' SummeZuschlagB.
        Dim htCodierung As New Hashtable
        ' The keys are Integer, so lookups must pass Integer values. A boxed Short key would not
        ' match a boxed Integer key in a Hashtable.
        htCodierung.Add(1, -10)
        htCodierung.Add(2, 0)
        htCodierung.Add(3, 11)
        htCodierung.Add(4, 23)

        'Update M - Daten der Baumart ohne US, ET
        'Connection prüfen

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        ' OleDbCommandBuilder derives the UPDATE statement from this SELECT, so the table's key
        ' columns must be among the selected columns.
        strSQL = "SELECT M6ZuschlagBaumESTuKSV.IDHieb, M6ZuschlagBaumESTuKSV.IDTeilarbeit, M6ZuschlagBaumESTuKSV.IDBa," & _
                " M6ZuschlagBaumESTuKSV.Entrindet, M6ZuschlagBaumESTuKSV.Hoehenstufe, M6ZuschlagBaumESTuKSV.SummeZuschlagB" & _
                            " FROM M6ZuschlagBaumESTuKSV" & _
                            " WHERE IDHieb = ? AND IDBa = ? ;"

        Dim cmdRead As New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        Dim prmRead As New OleDb.OleDbParameter

        prmRead = cmdRead.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmRead.SourceColumn = "IDHieb"
        prmRead.Value = intHiebID

        prmRead = cmdRead.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmRead.SourceColumn = "IDBa"
        prmRead.Value = shtBaumartID

        ' The adapter uses cmdRead as its SelectCommand, with the two positional parameters in
        ' WHERE order.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmdRead)
        Dim ds As New DataSet

        ' The connection was opened above. If it is still not open, the method does nothing.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            ds.Clear()
            da.Fill(ds, "M6ZuschlagBaumESTuKSV")

            ' The command builder attaches itself to da and supplies the UPDATE command used by
            ' da.Update. It must exist before the first Update call.
            Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)

            'Update DataTable M6ZuschlagBaumESTuKSV
            For Each dr As DataRow In ds.Tables("M6ZuschlagBaumESTuKSV").Rows

                ' The defaults cover NULL columns. An old step of 0 finds no entry in the table,
                ' and CSng(Nothing) gives 0, so nothing is subtracted.
                Dim sngSummeZuschlagAlt As Single = 0
                Dim shtIdHoehenStufeAlt As Short = 0
                If Not IsDBNull(dr("Hoehenstufe")) Then
                    shtIdHoehenStufeAlt = CShort(dr("Hoehenstufe"))
                End If
                If Not IsDBNull(dr("SummeZuschlagB")) Then
                    sngSummeZuschlagAlt = CSng(dr("SummeZuschlagB"))
                End If
                dr.BeginEdit()
                ' Old step 2 to new step 4 with a sum of 50 gives 50 - 0 + 23 = 73. The step
                ' amount is swapped without touching the other parts of the sum. Every row of the
                ' Hieb and species is changed, whatever its IDTeilarbeit or Entrindet value.
                dr("SummeZuschlagB") = sngSummeZuschlagAlt - CSng(htCodierung(CInt(shtIdHoehenStufeAlt))) + CSng(htCodierung(CInt(shtIdHoehenStufeNeu)))
                dr("Hoehenstufe") = shtIdHoehenStufeNeu
                dr.EndEdit()
                ' Update runs inside the loop, so each changed row is written right after it is
                ' edited. Rows already written carry no pending changes on later calls.
                da.Update(ds, "M6ZuschlagBaumESTuKSV")

            Next

            ' Setting these locals to Nothing only drops the references.
            If Not cb Is Nothing Then
                cb = Nothing
            End If
            If Not prmRead Is Nothing Then
                prmRead = Nothing
            End If
            If Not da Is Nothing Then
                da = Nothing
            End If
            If Not ds Is Nothing Then
                ds = Nothing
            End If

        End If

        If Not htCodierung Is Nothing Then
            htCodierung = Nothing
        End If

    End Sub
#End Region


#Region "Read Objekte"

    ''' <param name="IDKalkArt">1 - M-Kalkulation;9 - unvollständige Aufnahme</param>
    Public Shared Function GetDataHiebe(ByVal IDKalkArt As Integer) As DataTable
        ' Lists all Hiebe of one calculation type with year, forest office, business name, Hieb,
        ' variant and model. Errors are shown to the user instead of thrown.
        Dim strSql As String
        Dim dt As System.Data.DataTable = Nothing
        Dim prmReader As New OleDbParameter

        Try
            ' The Hieb is joined to its business through both IDFBNummer and IDHerkunft, and to
            ' its forest office through IDHerkunft. The list is sorted by model descending, then
            ' year, office, business, Hieb and variant.
            strSql = "SELECT M1HiebID.Jahr, M1HiebID.IDHieb, Def1Forstamt.ForstamtName, " &
                    "Def1ForstBetrieb.FB_Name, M1HiebID.Hieb, M1HiebID.Variante, M1HiebID.VarInfo, M1HiebID.Modell " &
                    "FROM Def1Forstamt INNER JOIN (Def1ForstBetrieb INNER JOIN M1HiebID ON (Def1ForstBetrieb.IDFBNummer = M1HiebID.IDFBNummer) AND " &
                    "(Def1ForstBetrieb.IDHerkunft = M1HiebID.IDHerkunft)) ON Def1Forstamt.IDHerkunft = Def1ForstBetrieb.IDHerkunft " &
                    "WHERE (((M1HiebID.IDKalkulationsart)= ? )) " &
                    "ORDER BY M1HiebID.Modell DESC, M1HiebID.Jahr, Def1Forstamt.ForstamtName, Def1ForstBetrieb.FB_Name, M1HiebID.Hieb, M1HiebID.Variante;"

            ' The adapter is first built from the SQL text, then its SelectCommand is replaced by
            ' cmd, which carries the IDKalkulationsart parameter.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(strSql, clsDB.DBConnection1)
            Dim cmd As OleDbCommand = New OleDbCommand(strSql, clsDB.DBConnection1)
            prmReader = cmd.Parameters.Add("@IDKalkulationsart", OleDbType.Integer)
            prmReader.SourceColumn = "IDKalkulationsart"
            prmReader.Value = IDKalkArt

            da.SelectCommand = cmd
            ' AddWithKey also loads the primary key information into the filled table.
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey

            'create new DataTable
            dt = New DataTable()

            'Connection prüfen
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                ' This method checks DBConnection1, not the shared cnnDbHieb.
                clsDB.DBConnection1.Open()
            End If
            'fill table    
            da.Fill(dt)

        Catch ex As Exception
            ' The exception is only reported in a message box and not rethrown, so the caller
            ' cannot tell a failure from an empty result.
            MsgBox(DateAndTime.Now.ToLongTimeString + " - Fehler !" + ControlChars.CrLf + _
                    " Meldung: " + ex.Message + ControlChars.CrLf + _
                    " Quelle:" + ControlChars.Tab + ex.Source + ControlChars.CrLf + _
                    " Methode:" + ControlChars.Tab + ex.TargetSite.ToString + ControlChars.CrLf + _
                    " Stack:" + ControlChars.CrLf + _
                    " Fehler" & ex.StackTrace.ToString + ControlChars.CrLf + _
                    "------------------------------")
        Finally
            ' Assigned in Finally, so the result is Nothing when the failure happened before the
            ' table was created. When Fill itself failed, the result is the empty or partly filled
            ' table.
            GetDataHiebe = dt
        End Try
        
    End Function

    ''' <summary>
    ''' Fills the caller's table with the sorted-lot results of one Hieb. Each row joins
    ''' ResSorterloes with its lot, HKS sort name, species name and the species and collective
    ''' results from ResBaKollHieb.
    ''' </summary>
    Public Shared Sub ReadResSorterloesFuerStoffgehalt(ByVal intHiebID As Integer, ByRef tblQuelleResSorterloes As DataTable)

        Dim prmReader As New OleDbParameter

        ' The four-part join on IDHieb, IDBa, IDKollektiv and IDLosNr keeps only result rows with
        ' a matching lot, HKS sort and species assignment. Rows are ordered by species,
        ' collective, lot, quality and HKS class.
        Dim strSql As String = "SELECT ResSorterloes.IDHieb, ResSorterloes.IDBa, Def1BaZuordnung.Germ AS GermBA, ResSorterloes.IDKollektiv, " & _
                               "ResSorterloes.IDLosNr, M4Los.Sortiment, M4Los.Energieholzlos, ResSorterloes.HKSSorteID, DefM4HKSSorte.Germ AS HksSorteName, " & _
                               "ResSorterloes.Anzahl, ResSorterloes.mDm_cmoR, ResSorterloes.Vol_EfmoR, ResSorterloes.Vol_EfmmR, ResSorterloes.Vol_SrmmR, " & _
                               "ResSorterloes.Gewicht_tatro, ResSorterloes.Gewicht_tatro_oA, ResSorterloes.Vol_VfmoR_oA, ResSorterloes.Vol_VfmmR_oA, " & _
                               "ResSorterloes.Biomasse_mR_kg, ResSorterloes.Biomasse_oR_kg, ResBaKollHieb.HStufeID, ResBaKollHieb.FStufeID, " & _
                               "ResBaKollHieb.mBHDArith_cmmR, ResBaKollHieb.Gesamt_Stck, ResBaKollHieb.mVolVorrat_Vfm, ResBaKollHieb.mVolNVDerb_EfmoR" & _
                               " FROM ((ResBaKollHieb INNER JOIN M4Los ON (ResBaKollHieb.IDKollektiv = M4Los.IDKollektiv) AND (ResBaKollHieb.IDBa = M4Los.IDBa) AND (ResBaKollHieb.IDHieb = M4Los.IDHieb)) " & _
                               "INNER JOIN (DefM4HKSSorte INNER JOIN (Def1BaZuordnung INNER JOIN ResSorterloes ON Def1BaZuordnung.IDBa = ResSorterloes.IDBa) ON DefM4HKSSorte.IDHKSSO = ResSorterloes.HKSSorteID) " & _
                               "ON (M4Los.IDLosNr = ResSorterloes.IDLosNr) AND (M4Los.IDKollektiv = ResSorterloes.IDKollektiv) AND (M4Los.IDBa = ResSorterloes.IDBa) AND (M4Los.IDHieb = ResSorterloes.IDHieb))" & _
                               " WHERE (((ResSorterloes.IDHieb)= ? )) ORDER BY ResSorterloes.IDBa, ResSorterloes.IDKollektiv, ResSorterloes.IDLosNr, ResSorterloes.GueteID, ResSorterloes.HKSKlasseID; "


        'Connection prüfen
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        Dim Command As OleDbCommand = New OleDbCommand(strSql, clsGlobal.cnnDbHieb)

        ' This is the only parameter, and it supplies the single ? in the WHERE clause.
        prmReader = Command.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmReader.SourceColumn = "IDHieb"
        prmReader.Value = intHiebID

        Dim da As OleDbDataAdapter = New OleDbDataAdapter(Command)

        ' A new table replaces the caller's reference only when the connection is open. Otherwise
        ' the ByRef argument keeps whatever the caller passed.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then

            tblQuelleResSorterloes = New DataTable()

            da.Fill(tblQuelleResSorterloes)

        End If

    End Sub

    ''' <summary>
    ''' Fills the caller's table with the per-species biomass and volume totals of one Hieb from
    ''' ResBaHieb.
    ''' </summary>
    Public Shared Sub ReadResBaHiebFuerStoffgehalt(ByVal intHiebID As Integer, ByRef tblQuelleResBaHieb As DataTable)

        Dim prmReader As New OleDbParameter

        ' The filter uses the bracketed name [@IDHieb] instead of ?. OleDb binds by position, so
        ' the one parameter added below supplies it.
        Dim strSql As String = "SELECT ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.Biomasse_kg, ResBaHieb.BiomasseKomp_kg," & _
                               " ResBaHieb.BiomasseStock_kg, ResBaHieb.BiomasseStockrinde_kg, ResBaHieb.BiomasseStockMitRinde_kg," & _
                               " ResBaHieb.BiomasseDerbGesamt_kg, ResBaHieb.BiomasseRindeDerbGesamt_kg," & _
                               " ResBaHieb.BiomasseDerbGesamtMitRinde_kg, ResBaHieb.BiomasseNichtDerbMitRinde_kg," & _
                               " ResBaHieb.BiomasseNadeln_kg, ResBaHieb.VolVorrat_Vfm, ResBaHieb.VolDerb_EfmoR," & _
                               " ResBaHieb.VolDerb_EfmmR, ResBaHieb.VolNVDerb_EfmoR, ResBaHieb.VolNVDerb_EfmmR," & _
                               " ResBaHieb.VolBaum_EfmmR FROM ResBaHieb WHERE (((ResBaHieb.IDHieb) = [@IDHieb]));"

        'Connection prüfen
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        Dim Command As OleDbCommand = New OleDbCommand(strSql, clsGlobal.cnnDbHieb)

        prmReader = Command.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmReader.SourceColumn = "IDHieb"
        prmReader.Value = intHiebID

        Dim da As OleDbDataAdapter = New OleDbDataAdapter(Command)

        ' As in the Sorterloes read, the caller's table is replaced only when the connection is
        ' open.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then

            tblQuelleResBaHieb = New DataTable()

            da.Fill(tblQuelleResBaHieb)

        End If

    End Sub

#End Region

End Class
