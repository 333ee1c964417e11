' Reads and writes harvest planning data through OleDb on two shared connections, cnnDbHieb and
' cnnDbWork, which the class holds outside this file. Each query method opens its connection only
' when it is closed, binds values to positional ? placeholders in the order they appear in the
' SQL, and then either reads one row with a data reader or fills a DataTable through an adapter.
' Results come back as ByRef outputs, scalars, comma lists, DataRows, DataTables or an ArrayList
' of ModellBaum objects. Most methods leave the connection open for the next call; the two
' M0SerienExtern table readers close cnnDbWork after filling. Formzahlberechnung is the only
' method that writes, sending recomputed form values back through a command builder.
Imports System.Data.OleDb
Imports Holzernte.clsGlobal

Partial Public Class clsDB

#Region "Los: Auftragsorte"

    ''' <summary>
    ''' Looks up the quality range (from and to quality IDs) of one lot identified by the collective
    ''' key plus lot number. Each ByRef output is written only when the row exists and that column
    ''' is not null, so callers see their own prior values otherwise.
    ''' </summary>
    Public Shared Sub ReadLosGueten(ByVal Key As stcKeyKollektiv, ByVal shtLosNr As Int16, _
                                            ByRef shtGueteVon As Int16, ByRef shtGueteBis As Int16)

        Dim DR As OleDbDataReader
        Dim Cmd As OleDbCommand = New OleDbCommand
        Dim Par As OleDbParameter = New OleDbParameter
        Dim str As String

        ' OleDb ignores parameter names and matches ? purely by position, so the four Add calls
        ' below must follow this WHERE order: IDHieb, IDKollektiv, IDBa, IDLosNr.
        str = "SELECT GueteVonID, GueteBisID " _
                    & "FROM   M4Los " _
                    & "WHERE  (IDHieb = ? ) AND (IDKollektiv = ? ) AND (IDBa = ? ) AND (IDLosNr = ? )"

        ' The shared connection is opened on demand and deliberately left open for later calls.
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Cmd.Connection = cnnDbHieb
        Cmd.CommandText = str

        Par = Cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        Par.SourceColumn = "IDHieb"
        Par.Value = Key.IdHieb

        Par = Cmd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        Par.SourceColumn = "IDKollektiv"
        Par.Value = Key.IdKollektiv

        Par = Cmd.Parameters.Add("@IDBa", OleDbType.SmallInt)
        Par.SourceColumn = "IDBa"
        Par.Value = Key.IdBa

        Par = Cmd.Parameters.Add("@IDLosNr", OleDbType.SmallInt)
        Par.SourceColumn = "IDLosNr"
        Par.Value = shtLosNr

        DR = Cmd.ExecuteReader()

        ' Only the first matching row is used; any further rows for the same key are ignored.
        If DR.HasRows Then
            DR.Read()
            If Not DR.IsDBNull(0) Then
                shtGueteVon = DR.GetInt16(0)
            End If
            If Not DR.IsDBNull(1) Then
                shtGueteBis = DR.GetInt16(1)
            End If
        End If

        ' The reader must be closed here, because an open reader keeps the shared connection busy
        ' and blocks the next command issued on it.
        If Not DR.IsClosed Then DR.Close()
        If DR IsNot Nothing Then DR = Nothing
        If Cmd IsNot Nothing Then Cmd = Nothing

    End Sub

#End Region

#Region "Bestandseinstellungen: Auftragslängen"

    ''' <summary>
    ''' Fills arrLaengen with the distinct order lengths in cm for one collective, longest first.
    ''' Example: stored lengths 400, 500, 400 give {500, 400}. With no rows the array is
    ''' redimensioned to upper bound -1, i.e. a zero-length array.
    ''' </summary>
    Public Shared Sub ReadAuftragLaengen(ByVal AktuellerKey As stcKeyKollektiv, ByRef arrLaengen() As Integer)

        Dim MyDA As OleDbDataAdapter = Nothing
        Dim myComm As OleDbCommand = New OleDbCommand
        Dim par As OleDbParameter = New OleDbParameter

        ' GROUP BY on the single selected column removes duplicate lengths; DESC puts the longest
        ' length at index 0.
        Dim str As String = "SELECT Laenge_cm FROM M5LosWertAuftrag " _
                            & "WHERE (IDHieb = ? AND IDBa = ? AND IDKollektiv = ? )" _
                            & "GROUP BY Laenge_cm " _
                            & "ORDER BY Laenge_cm DESC;"

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        myComm = New OleDbCommand(str, cnnDbWork)

        ' Parameter order IDHieb, IDBa, IDKollektiv must match the ? order in the WHERE clause.
        par = myComm.Parameters.Add("@IDHieb", OleDbType.Integer)
        par.SourceColumn = "IDHieb"
        par.Value = AktuellerKey.IDHieb

        par = myComm.Parameters.Add("@IDBa", OleDbType.SmallInt)
        par.SourceColumn = "IDBa"
        par.Value = AktuellerKey.IDBa

        par = myComm.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        par.SourceColumn = "IDKollektiv"
        par.Value = AktuellerKey.IDKollektiv

        MyDA = New OleDbDataAdapter(myComm)

        If cnnDbWork.State = ConnectionState.Open Then

            Dim DT As DataTable
            Dim Row As DataRow
            Dim i As Integer

            DT = New DataTable
            MyDA.Fill(DT)
            ' Sizes the array to exactly the row count; i starts at 0, so rows are copied in query
            ' order.
            ReDim arrLaengen(DT.Rows.Count - 1)

            For Each Row In DT.Rows
                arrLaengen(i) = Convert.ToInt32(Row.Item("Laenge_cm"))
                i += 1
            Next

        End If

        If par IsNot Nothing Then par = Nothing
        If myComm IsNot Nothing Then myComm = Nothing
        If MyDA IsNot Nothing Then MyDA = Nothing

    End Sub

#End Region

#Region "Bestandseinstellung: Auftrags-/Sortimentsdaten"

    ''' <summary>
    ''' Returns the OptiDuArtID stored in the price table for one lot and quality. When no row
    ''' matches or the column is null, the Int16 default of 0 is returned, so callers cannot tell 0
    ''' apart from "not found".
    ''' </summary>
    Public Shared Function FnGetOptiDuArtID(ByVal AktuellerKey As stcKeyKollektiv, ByVal shtIDLosNr As Int16, ByVal shtIDGuete As Int16) As Int16

        Dim DR As OleDbDataReader
        Dim Cmd As OleDbCommand = New OleDbCommand
        Dim Par As OleDbParameter = New OleDbParameter
        Dim str As String
        Dim shtOptiDuArtID As Int16

        str = "SELECT OptiDuArtID " _
               & "FROM M5HolzPreise " _
               & "WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ?  AND IDGuete = ? ;"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Cmd.Connection = cnnDbHieb
        Cmd.CommandText = str

        ' Five positional parameters, added in the same order as the ? marks: IDHieb, IDBa,
        ' IDKollektiv, IDLosNr, IDGuete.
        Par = Cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        Par.SourceColumn = "IDHieb"
        Par.Value = AktuellerKey.IdHieb

        Par = Cmd.Parameters.Add("@IDBa", OleDbType.SmallInt)
        Par.SourceColumn = "IDBa"
        Par.Value = AktuellerKey.IdBa

        Par = Cmd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        Par.SourceColumn = "IDKollektiv"
        Par.Value = AktuellerKey.IdKollektiv

        Par = Cmd.Parameters.Add("@IDLosNr", OleDbType.SmallInt)
        Par.SourceColumn = "IDLosNr"
        Par.Value = shtIDLosNr

        Par = Cmd.Parameters.Add("@IDGuete", OleDbType.SmallInt)
        Par.SourceColumn = "IDGuete"
        Par.Value = shtIDGuete

        DR = Cmd.ExecuteReader()

        If DR.HasRows Then
            DR.Read()
            If Not DR.IsDBNull(0) Then shtOptiDuArtID = DR.GetInt16(0)
        End If

        If Not DR.IsClosed Then DR.Close()
        If DR IsNot Nothing Then DR = Nothing
        If Cmd IsNot Nothing Then Cmd = Nothing

        Return shtOptiDuArtID

    End Function

#End Region

#Region "Los: Datarow"

    ''' <summary>
    ''' Returns the full M4Los row for one lot, used as a record of its sorting rules: length,
    ''' diameter and BHD limits, allowances, quality range and quantity limits. The row stays
    ''' attached to the DataTable created here, and fields are read by the column names in the
    ''' SELECT.
    ''' </summary>
    Public Shared Function FnGetLosRow(ByVal Key As stcKeyKollektiv, ByVal shtIDLosNr As Int16) As DataRow

        Dim Par As OleDbParameter = New OleDbParameter
        Dim str As String
        Dim LosRow As DataRow = Nothing


        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        ' ------------------------------------
        ' 20110517 Auftragswertermittlung
        ' ------------------------------------

        str = "SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, " _
              & "M4Los.HKSSorteID, M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, " _
              & "M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, M4Los.Baumfallende, " _
              & "M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, " _
              & "M4Los.ZugBezGrID, M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, " _
              & "M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, " _
              & "M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm, M4Los.DmMax_cm, " _
              & "M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, " _
              & "M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, " _
              & "M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment " _
              & "FROM M4Los " _
              & "WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ? ;"

        Dim Cmd As OleDbCommand = New OleDbCommand(str, cnnDbHieb)

        ' Parameter order IDHieb, IDBa, IDKollektiv, IDLosNr matches the WHERE clause.
        Par = Cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        Par.SourceColumn = "IDHieb"
        Par.Value = Key.IdHieb

        Par = Cmd.Parameters.Add("@IDBa", OleDbType.SmallInt)
        Par.SourceColumn = "IDBa"
        Par.Value = Key.IdBa

        Par = Cmd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        Par.SourceColumn = "IDKollektiv"
        Par.Value = Key.IdKollektiv

        Par = Cmd.Parameters.Add("@IDLosNr", OleDbType.SmallInt)
        Par.SourceColumn = "IDLosNr"
        Par.Value = shtIDLosNr


        Dim DT As DataTable
        Dim adp As OleDbDataAdapter = New OleDbDataAdapter(Cmd)

        If cnnDbHieb.State = ConnectionState.Open Then

            DT = New DataTable
            adp.Fill(DT)

            ' A matching row is a precondition: Rows(0) on an empty table raises an exception
            ' instead of returning Nothing.
            LosRow = DT.Rows(0)

        End If

        If Cmd IsNot Nothing Then Cmd = Nothing
        If adp IsNot Nothing Then adp = Nothing

        Return LosRow

    End Function

#End Region

#Region "Los: Baumartenlisten"

    ''' <summary>
    ''' Builds a comma-separated list of the species IDs flagged NbLb = 1 in Def1BaZuordnung, e.g.
    ''' "1,3,7", or an empty string when none match.
    ''' </summary>
    Public Shared Function FnGetNadelBaumartListe() As String

        Dim DR As OleDbDataReader
        Dim Cmd As OleDbCommand = New OleDbCommand
        Dim str As String
        Dim strNBaListe As String = String.Empty
        Dim i As Integer = 0

        str = "SELECT IdBa FROM Def1BaZuordnung " _
                    & "WHERE IdBa >0 AND  NbLb = 1"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Cmd.Connection = cnnDbHieb
        Cmd.CommandText = str

        DR = Cmd.ExecuteReader()

        If DR.HasRows Then
            Do While DR.Read()
                ' The separator is added once per row read after the first, before the null check,
                ' so a null ID would leave an empty slot between two commas.
                If i > 0 Then strNBaListe &= ","
                If Not DR.IsDBNull(0) Then strNBaListe &= Convert.ToString(DR.GetInt16(0))
                i += 1
            Loop
        End If

        If DR IsNot Nothing Then
            If Not DR.IsClosed Then DR.Close()
            DR = Nothing
        End If
        If Cmd IsNot Nothing Then Cmd = Nothing

        Return strNBaListe

    End Function

    ''' <summary>
    ''' Same list building as FnGetNadelBaumartListe, but for species with NbLb = 2.
    ''' </summary>
    Public Shared Function FnGetLaubBaumartListe() As String

        Dim DR As OleDbDataReader
        Dim Cmd As OleDbCommand = New OleDbCommand
        Dim str As String
        Dim strNBaListe As String = String.Empty
        Dim i As Integer = 0

        str = "SELECT IdBa " _
              & "FROM Def1BaZuordnung " _
              & "WHERE NbLb >0 AND NbLb = 2"

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Cmd.Connection = cnnDbHieb
        Cmd.CommandText = str

        DR = Cmd.ExecuteReader()

        If DR.HasRows Then
            Do While DR.Read()
                If i > 0 Then strNBaListe &= ","
                If Not DR.IsDBNull(0) Then strNBaListe &= Convert.ToString(DR.GetInt16(0))
                i += 1
            Loop
        End If

        If DR IsNot Nothing Then
            If Not DR.IsClosed Then DR.Close()
            DR = Nothing
        End If
        If Cmd IsNot Nothing Then Cmd = Nothing

        Return strNBaListe

    End Function

#End Region

    ''' <summary>
    ''' Recomputes form class and form factor for every stored sample tree and writes them back to
    ''' IniM0FormigkeitBaum. strMsg is only assigned when there is no data or a step fails; on
    ''' success it keeps whatever the caller passed in.
    ''' </summary>
    Public Shared Sub Formzahlberechnung(ByRef strMsg As String)

        ' Without libSchaft the method returns at once and nothing is read or changed.
        If libSchaft Is Nothing Then Return

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Dim dtbFormigkeit As New DataTable
        Dim adpFormigkeit As New OleDbDataAdapter
        Dim strSQL As String
        Dim i As Integer
        Dim BaumartID As Integer
        Dim BHD As Single
        Dim D7 As Single
        Dim H As Single
        Dim Gewicht As Integer
        Dim IDForm As Integer
        Dim Formzahl As Single

        Try
            strSQL = "SELECT IDBa, BHD, D7, H, Gewicht, EingabeDatum, IDFormigkeit, FormigkeitZahl " _
                 & "FROM IniM0FormigkeitBaum ORDER BY IDBa, BHD, D7, H"
            adpFormigkeit.SelectCommand = New OleDbCommand(strSQL)
            adpFormigkeit.SelectCommand.Connection = cnnDbHieb
            ' The command builder derives the UPDATE from the SELECT; this needs key information
            ' on the table, and any failure here lands in the catch below.
            Dim bldFormigkeit As New OleDbCommandBuilder(adpFormigkeit)
            Dim cmdFormigkeitUpdate As OleDbCommand = bldFormigkeit.GetUpdateCommand()
            ' FillSchema loads the primary key and column definitions before Fill, so the update
            ' command can locate each changed row.
            adpFormigkeit.FillSchema(dtbFormigkeit, SchemaType.Source)
            adpFormigkeit.Fill(dtbFormigkeit)

            If dtbFormigkeit.Rows.Count <= 0 Then
                strMsg = "keine Daten zur Ermittlung von Formigkeitsdaten in Tabelle netHieb.IniM0FormigkeitBaum"
                Return
            End If

            Dim rowFormigkeit As DataRow
            With dtbFormigkeit
                For i = 0 To .Rows.Count - 1
                    rowFormigkeit = dtbFormigkeit.Rows(i)
                    ' CInt and CSng throw on null values in IDBa, BHD, D7 or H, which aborts the
                    ' whole loop through the catch; Gewicht alone is null-checked.
                    BaumartID = CInt(rowFormigkeit.Item("IDBa"))
                    BHD = CSng(rowFormigkeit.Item("BHD"))
                    D7 = CSng(rowFormigkeit.Item("D7"))
                    H = CSng(rowFormigkeit.Item("H"))
                    If Not IsDBNull(rowFormigkeit.Item("Gewicht")) Then _
                            Gewicht = CInt(rowFormigkeit.Item("Gewicht"))
                    ' IDForm and Formzahl are filled by RechneFormigkeitBaum; a value of -1 in
                    ' either one is treated as no result and leaves the row unchanged.
                    RechneFormigkeitBaum(BaumartID, BHD, D7, H, IDForm, Formzahl)
                    If (Formzahl <> -1) And (IDForm <> -1) Then
                        rowFormigkeit.BeginEdit()
                        rowFormigkeit.Item("IDFormigkeit") = IDForm
                        rowFormigkeit.Item("FormigkeitZahl") = Formzahl
                        rowFormigkeit.EndEdit()
                    End If
                Next
            End With
        Catch ex As Exception
            ' On any read or calculation error the method returns without calling Update, so no
            ' row is written.
            strMsg = "Dataset FORMIGKEIT nicht gefüllt. " & ex.Message
            Return
        End Try

        Try
            ' Update sends only rows whose RowState is Modified, i.e. those that got new form
            ' values in the loop above.
            adpFormigkeit.Update(dtbFormigkeit)
        Catch ex As Exception
            strMsg = "Dataset-Änderungen nicht in DB schreibbar. " & ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Builds an unopened connection from a UDL file, whose provider and data source come from that
    ''' file. On failure a message box is shown and the connection is returned without a connection
    ''' string.
    ''' </summary>
    Public Shared Function GetConnectionUDL(ByVal Filename As String) As OleDbConnection
        Dim cnn As New OleDbConnection
        Dim cnnsb As New OleDbConnectionStringBuilder

        Try
            cnnsb.FileName = Filename
            cnn.ConnectionString = cnnsb.ConnectionString
        Catch ex As Exception
            MsgBox("Öffnen einer Datenverbindung mittels UDL-Datei schlug fehl: UDL-Dateiname: " & Filename)
        End Try

        ' Rückgabe
        Return cnn
    End Function

    ''' <summary>
    ''' Builds an unopened connection to an Access MDB file through the Jet 4.0 OleDb provider;
    ''' failures are reported like in GetConnectionUDL.
    ''' </summary>
    Public Shared Function GetConnectionMDB(ByVal Filename As String) As OleDbConnection
        Dim cnn As New OleDbConnection
        Dim cnnsb As New OleDbConnectionStringBuilder

        Try
            cnnsb.DataSource = Filename
            cnnsb.Provider = "Microsoft.Jet.OLEDB.4.0"
            cnn.ConnectionString = cnnsb.ConnectionString
        Catch ex As Exception
            MsgBox("Öffnen einer MS Access Datenverbindung schlug fehl: Datenbank-Dateiname: " & Filename)
        End Try

        ' Rückgabe
        Return cnn
    End Function

    ''' <summary>
    ''' Returns one row per stand ID and model harvest ID from the external full series:
    ''' Last(Beschreibung) is the Jet aggregate that takes the description from the last record in
    ''' each group, next to the sum of the first section quality IDs.
    ''' </summary>
    Public Shared Function GetTableM0SerienExternVoll() As DataTable

        Dim dtb As DataTable = New DataTable

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        Dim sqlQueryString As String = "SELECT KennungBestand, ModellHiebID, Last(Beschreibung) AS LetzterWertvonBeschreibung, " _
                                         & " Sum(M0SerienExternVoll.GueteIdAbschnitt1) AS SummevonGueteIdAbschnitt1 " _
                                         & " FROM M0SerienExternVoll" _
                                         & " GROUP BY KennungBestand, ModellHiebID;"

        Dim myComm As OleDbCommand = New OleDbCommand(sqlQueryString, cnnDbWork)

        Dim MyDA As OleDbDataAdapter = New OleDbDataAdapter(myComm)

        If cnnDbWork.State = ConnectionState.Open Then
            dtb = New DataTable
            MyDA.Fill(dtb)
            ' Unlike the Hieb queries, this closes cnnDbWork after filling; later methods reopen
            ' it because they check its state first.
            cnnDbWork.Close()
        End If

        Return dtb

    End Function

    ''' <summary>
    ''' Returns the external estimate series unchanged: stand ID, model harvest ID, mean BHD in cm
    ''' and description, then closes cnnDbWork.
    ''' </summary>
    Public Shared Function GetTableM0SerienExternSchaetzung() As DataTable

        Dim dtb As DataTable = New DataTable

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        Dim sqlQueryString As String = "SELECT M0SerienExternSchaetzung.KennungBestand, M0SerienExternSchaetzung.ModellHiebID, " _
                                     & "M0SerienExternSchaetzung.MittlBHD_cm, M0SerienExternSchaetzung.Beschreibung " _
                                     & "FROM M0SerienExternSchaetzung;"
        Dim myComm As OleDbCommand = New OleDbCommand(sqlQueryString, cnnDbWork)

        Dim MyDA As OleDbDataAdapter = New OleDbDataAdapter(myComm)

        If cnnDbWork.State = ConnectionState.Open Then
            dtb = New DataTable
            MyDA.Fill(dtb)
            cnnDbWork.Close()
        End If

        Return dtb

    End Function

    ''' <summary>
    ''' Loads every row and column of a master data table given by name.
    ''' </summary>
    Public Shared Function GetTableStammdaten(ByVal strTablename As String) As DataTable
        Dim dtb As DataTable = New DataTable

        GetTableStammdaten = Nothing

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        ' The name is wrapped in brackets and any "]" in it is removed, so the name cannot close
        ' the bracket early and add SQL of its own.
        Dim sqlQueryString As String = "SELECT * FROM [" & Replace(strTablename, "]", "") & "]"
        Dim myComm As OleDbCommand = New OleDbCommand(sqlQueryString, cnnDbHieb)
        Dim MyDA As OleDbDataAdapter = New OleDbDataAdapter(myComm)
        ' AddWithKey also copies primary key information into the DataTable, so Rows.Find and
        ' key-based updates work on the result.
        MyDA.MissingSchemaAction = MissingSchemaAction.AddWithKey

        If cnnDbHieb.State = ConnectionState.Open Then
            dtb = New DataTable
            MyDA.Fill(dtb)
        End If

        GetTableStammdaten = dtb
    End Function

    ''' <summary>
    ''' Returns all species IDs with their German names, sorted by ID, e.g. as a lookup or display
    ''' source.
    ''' </summary>
    Public Shared Function GetTableBaumartName() As DataTable

        Dim dtb As DataTable = New DataTable

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Dim sqlQueryString As String = "SELECT IDBa, Germ " _
                                     & "FROM Def1BaZuordnung " _
                                     & "ORDER BY IDBa"
        Dim myComm As OleDbCommand = New OleDbCommand(sqlQueryString, cnnDbHieb)
        Dim MyDA As OleDbDataAdapter = New OleDbDataAdapter(myComm)

        If cnnDbHieb.State = ConnectionState.Open Then
            dtb = New DataTable
            MyDA.Fill(dtb)
        End If

        Return dtb
    End Function

    ''' <summary>
    ''' Tells whether the external full series holds D7 diameters for one stand, species and
    ''' collective, counting only trees with positive BHD, height and count.
    ''' </summary>
    Public Shared Function GetFlagD7ausExternVoll(ByVal KennungBestandExtern As String, ByVal ExternBaumartID As Int16, ByVal ExternKollektivID As Int16) As Boolean

        Dim myComm As New OleDbCommand
        Dim myPar As New OleDbParameter
        Dim myDR As OleDbDataReader


        ' Aufbau der Datenbankverbindung
        ' ------------------------------
        Dim strSQL As String = "SELECT Sum(D7_cm) AS SummeD7 " _
                                         & "FROM M0SerienExternVoll " _
                                         & "WHERE(((KennungBestand) = ? ) " _
                                         & " And ((BaumartID) = ?) " _
                                         & " And ((KollektivID) = ?) " _
                                         & " And ((BHD_cm) > 0) " _
                                         & " And ((Hoehe_m) > 0) " _
                                         & " And ((Anzahl) > 0)) " _
                                         & ";"

        Dim flagD7Externsource As Boolean = False

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        Dim myCmd As OleDbCommand = New OleDbCommand(strSQL, cnnDbWork)

        ' 20121004
        ' ------------------------------------------------
        ' SQL-Parameter
        ' ------------------------------------------------
        Dim par1 As OleDbParameter = myCmd.Parameters.Add("@KennungBestand", OleDbType.VarWChar)
        par1.SourceColumn = "KennungBestand"
        par1.Value = KennungBestandExtern

        Dim par2 As OleDbParameter = myCmd.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        par2.SourceColumn = "BaumartID"
        par2.Value = ExternBaumartID

        Dim par3 As OleDbParameter = myCmd.Parameters.Add("@KollektivID", OleDbType.SmallInt)
        par3.SourceColumn = "KollektivID"
        par3.Value = ExternKollektivID

        ' Öffnen der Datenbankverbindung
        ' ------------------------------
        myDR = myCmd.ExecuteReader()

        ' An empty reader leaves the flag at its initial False.
        If myDR.HasRows Then

            ' Without GROUP BY the query returns a single row holding the sum over all matching
            ' trees. The flag is True when that sum is above zero, and False when there are no
            ' rows or the sum is null.
            myDR.Read()

            If Not myDR.IsDBNull(0) Then
                flagD7Externsource = CSng(myDR.GetValue(0)) > 0
            End If

        End If

        If Not myDR Is Nothing AndAlso Not myDR.IsClosed Then myDR.Close()

        Return flagD7Externsource

    End Function

    ''' <summary>
    ''' Turns the external full series of one stand, species and collective into model trees.
    ''' Records that agree in every grouped attribute are merged and their counts summed: two rows
    ''' with BHD 30, height 25 and equal qualities, with Anzahl 2 and 3, become one ModellBaum with
    ''' Anzahl 5. Returns an empty list when nothing matches.
    ''' </summary>
    Public Shared Function GetModellbaumAusExternVoll(ByVal KennungBestandExtern As String, ByVal ExternBaumartID As Int16, ByVal ExternKollektivID As Int16, ByVal FlagMitGueten As Boolean) As ArrayList

        Dim myComm As New OleDbCommand
        Dim myPar As New OleDbParameter
        Dim myDR As OleDbDataReader

        Dim Bume As New ArrayList

        ' Aufbau der Datenbankverbindung
        ' ------------------------------
        Dim strSQL As String = "SELECT BHD_cm, Hoehe_m, AstfreieSchaftlaenge_m, Sum(Anzahl) AS SummevonAnzahl, D7_cm, " _
             & "Kronenbruch, XHolzLaenge_m, GueteIdAbschnitt1, LaengeAbschnitt1_m, " _
             & "GueteIdAbschnitt2, LaengeAbschnitt2_m, GueteIdAbschnitt3 " _
             & "FROM M0SerienExternVoll " _
             & "WHERE(((KennungBestand) = ? ) " _
             & " And ((BaumartID) = ?) " _
             & " And ((KollektivID) = ?) " _
             & " And ((BHD_cm) > 0) " _
             & " And ((Hoehe_m) > 0) " _
             & " And ((Anzahl) > 0)) " _
             & "GROUP BY KollektivID, BHD_cm, Hoehe_m, " _
             & " AstfreieSchaftlaenge_m, Kronenbruch, XHolzLaenge_m, " _
             & " GueteIdAbschnitt1, LaengeAbschnitt1_m, " _
             & " GueteIdAbschnitt2, LaengeAbschnitt2_m, " _
             & " GueteIdAbschnitt3, D7_cm ;"

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        Dim myCmd As OleDbCommand = New OleDbCommand(strSQL, cnnDbWork)

        ' 20121004
        ' ------------------------------------------------
        ' SQL-Parameter
        ' ------------------------------------------------
        Dim par1 As OleDbParameter = myCmd.Parameters.Add("@KennungBestand", OleDbType.VarWChar)
        par1.SourceColumn = "KennungBestand"
        par1.Value = KennungBestandExtern

        Dim par2 As OleDbParameter = myCmd.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        par2.SourceColumn = "BaumartID"
        par2.Value = ExternBaumartID

        Dim par3 As OleDbParameter = myCmd.Parameters.Add("@KollektivID", OleDbType.SmallInt)
        par3.SourceColumn = "KollektivID"
        par3.Value = ExternKollektivID

        ' Öffnen der Datenbankverbindung
        ' ------------------------------
        myDR = myCmd.ExecuteReader()

        If myDR.HasRows Then

            Dim Baum As ModellBaum

            While myDR.Read()

                Baum = New ModellBaum()
                With Baum

                    ' Column ordinals follow the SELECT list: 0 BHD, 1 height, 2 branch-free
                    ' length, 3 summed count, 4 D7, 5 crown break, 6 X-wood length, 7 to 11
                    ' section qualities and lengths. GetFloat, GetInt16 and GetBoolean require the
                    ' stored column to have exactly that type.
                    If Not myDR.IsDBNull(0) Then .Bhd = myDR.GetFloat(0)
                    If Not myDR.IsDBNull(1) Then .Hoehe = myDR.GetFloat(1)
                    If Not myDR.IsDBNull(2) Then .SL = myDR.GetFloat(2)
                    ' Sum(Anzahl) may come back in a wider numeric type than the column, so it is
                    ' read as an object and converted.
                    If Not myDR.IsDBNull(3) Then .Anzahl = CInt(myDR.GetValue(3))
                    If Not myDR.IsDBNull(4) Then .D7 = myDR.GetFloat(4)
                    ' Quality and section fields are set only when FlagMitGueten is True;
                    ' otherwise the tree keeps the values ModellBaum starts with.
                    If FlagMitGueten Then
                        If Not myDR.IsDBNull(5) Then .Kronenbruch = myDR.GetBoolean(5)
                        If Not myDR.IsDBNull(6) Then .XholzLaenge = myDR.GetFloat(6)
                        If Not myDR.IsDBNull(7) Then .Guete_1 = myDR.GetInt16(7)
                        If Not myDR.IsDBNull(8) Then .Laenge_1 = myDR.GetFloat(8)
                        If Not myDR.IsDBNull(9) Then .Guete_2 = myDR.GetInt16(9)
                        If Not myDR.IsDBNull(10) Then .Laenge_2 = myDR.GetFloat(10)
                        If Not myDR.IsDBNull(11) Then .Guete_3 = myDR.GetInt16(11)
                        ' A first section quality of 0, whether read or never set, is replaced by
                        ' 40.
                        If .Guete_1 = 0 Then .Guete_1 = 40
                    End If
                    ' Species and collective are copied from the arguments, because the query
                    ' filters on them but does not select them.
                    .Ba = ExternBaumartID
                    .Kollektiv = ExternKollektivID

                    ' Zufügung
                    '---------
                    Bume.Add(Baum)

                End With

                Baum = New ModellBaum

            End While
        End If

        ' TrimToSize shrinks the list's capacity to its count after all trees have been added.
        Bume.TrimToSize()

        If Not myDR Is Nothing AndAlso Not myDR.IsClosed Then
            myDR.Close()
        End If

        Return Bume

    End Function

    ''' <summary>
    ''' Lists the model harvests assigned to a series together with their species and German species
    ''' names. The GROUP BY makes each combination appear once, ordered by harvest ID. With
    ''' FlagKollektiv the collective ID is added, so a species gets one row per collective.
    ''' </summary>
    Public Shared Function GetDataBaumartenModelle(ByVal IDSerie As Integer, ByVal FlagKollektiv As Boolean) As DataTable
        Dim dtbBaumarten As DataTable = Nothing
        Dim strSQL As String

        strSQL = "SELECT M1HiebID.ModellKennung, M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa, Def1BaZuordnung.Germ " _
                  & "FROM ((M0SerienZuordnung INNER JOIN M1HiebID ON M0SerienZuordnung.ModellHiebID = M1HiebID.IDHieb) " _
                  & "INNER JOIN M2BaKollInfo ON M1HiebID.IDHieb = M2BaKollInfo.IDHieb)  " _
                  & "INNER JOIN Def1BaZuordnung ON M2BaKollInfo.IDBa = Def1BaZuordnung.IDBa " _
                  & "WHERE(((M0SerienZuordnung.IDSerie) = ? )) " _
                  & " GROUP BY M1HiebID.ModellKennung, M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa, Def1BaZuordnung.Germ " _
                  & "ORDER BY M2BaKollInfo.IDHieb;"

        If FlagKollektiv = True Then
            strSQL = "SELECT M1HiebID.ModellKennung, M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa, Def1BaZuordnung.Germ, M2BaKollInfo.IDKollektiv" _
                    & " FROM ((M0SerienZuordnung INNER JOIN M1HiebID ON M0SerienZuordnung.ModellHiebID = M1HiebID.IDHieb) " _
                    & " INNER JOIN M2BaKollInfo ON M1HiebID.IDHieb = M2BaKollInfo.IDHieb) " _
                    & " INNER JOIN Def1BaZuordnung ON M2BaKollInfo.IDBa = Def1BaZuordnung.IDBa" _
                    & " WHERE(((M0SerienZuordnung.IDSerie) = ? )) " _
                    & " GROUP BY M1HiebID.ModellKennung, M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa, Def1BaZuordnung.Germ, M2BaKollInfo.IDKollektiv" _
                    & " ORDER BY M2BaKollInfo.IDHieb;"
        End If

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Dim cmdBa As OleDbCommand = New OleDbCommand(strSQL, cnnDbHieb)
        Dim pm As New OleDbParameter
        ' The single ? for IDSerie is in both query variants, so one parameter fits either.
        pm = cmdBa.Parameters.Add("@IDSerie", OleDbType.Integer)
        pm.SourceColumn = "IDSerie"
        pm.Value = IDSerie

        Dim adpBa As OleDbDataAdapter = New OleDbDataAdapter(cmdBa)

        ' dtbBaumarten stays Nothing unless the connection reports Open, so callers get Nothing
        ' rather than an empty table in that case.
        If cnnDbHieb.State = ConnectionState.Open Then
            dtbBaumarten = New DataTable
            adpBa.Fill(dtbBaumarten)
        End If

        Return dtbBaumarten
    End Function

End Class
