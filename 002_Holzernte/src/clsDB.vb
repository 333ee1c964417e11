' Reads and updates rows of the OLE DB tables M6Teilarbeit, M0SerienZuordnung, M6ESTStuecksaetze
' and M6Stueckmasse through the shared connections clsGlobal.cnnDbHieb and clsGlobal.cnnDbWork.
' The FnExist functions each run a parameterized SELECT and report only whether it returned any
' row. They open cnnDbHieb when it is closed and leave it open afterwards. The M6Teilarbeit update
' overloads and WriteRecordStueckmasseXHolz first call an existence check. Then they load the
' matching row into a DataSet, change a few columns on its first row and write it back through an
' OleDbCommandBuilder. The check has to come first because the edit step reads Rows(0) without
' testing the row count.
Imports System.Data.OleDb
Imports System.Data.Common

Partial Public Class clsDB

    ''' <summary>
    ''' Returns True when M6Teilarbeit holds at least one row for the pair (intHiebID, shtTaID), and
    ''' False otherwise. None of the many selected columns is read; only the presence of rows
    ''' matters. The update overloads below call it as a guard before they index Rows(0).
    ''' </summary>
    Public Shared Function FnExistRecordM6Teilarbeit(ByVal intHiebID As Integer, ByVal shtTaID As Short) As Boolean

        Dim cmdDb As New OleDbCommand
        Dim prmDb As New OleDbParameter
        Dim drReader As OleDbDataReader
        Dim blnRc As Boolean = False
        Dim strSql As String

        ' The WHERE clause uses positional ? markers, so the two parameters added below bind in
        ' the order of the Parameters.Add calls, not by their names. For example, intHiebID = 5
        ' and shtTaID = 2 give IDHieb = 5 AND IDTeilarbeit = 2, while swapping the two Add calls
        ' would compare IDHieb with 2.
        strSql = "SELECT M6Teilarbeit.IDHieb, M6Teilarbeit.IDTeilarbeit, M6Teilarbeit.TeilarbeitArtID, " & _
                  "M6Teilarbeit.LohnformID, M6Teilarbeit.EinsatzID, M6Teilarbeit.Flaechenanteil_pz, " & _
                  "M6Teilarbeit.BegrenzungsartID, M6Teilarbeit.Begrenzung, M6Teilarbeit.BaID, " & _
                  "M6Teilarbeit.LNK_pz, M6Teilarbeit.Rotte, M6Teilarbeit.UnternehmerZu_pz, M6Teilarbeit.MwSt_pz, " & _
                  "M6Teilarbeit.ESTSeilZeitWerkzeug_EURh, M6Teilarbeit.ESTSeilGarantieLohn_EURh, " & _
                  "M6Teilarbeit.ESTSeilVerdienstGrenze_EURh, M6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, " & _
                  "M6Teilarbeit.ESTSeilGfaktMS_CtMin, M6Teilarbeit.ESTSeilZeitgrad_pz, " & _
                  "M6Teilarbeit.SeilZeitMietsatz_EURMAS, M6Teilarbeit.ZeitStckMaschineID, " & _
                  "M6Teilarbeit.ZeitStckBezugID, M6Teilarbeit.ZeitStckBezug_Wert, M6Teilarbeit.ZeitStckZuschlag_pz, " & _
                  "M6Teilarbeit.ESTSockellohn_EURh, M6Teilarbeit.ESTZuschlagA_pz, M6Teilarbeit.ESTVorliefEntfIL_m, " & _
                  "M6Teilarbeit.ESTVorliefEntfIS_m, M6Teilarbeit.ESTStosslaengeIS_m, M6Teilarbeit.ESTEntrindetManuell, " & _
                  "M6Teilarbeit.ESTEntrindAbKlasseID, M6Teilarbeit.ESTEntrindimSaft_pz, M6Teilarbeit.ESTEntrindausserSaft_pz, " & _
                  "M6Teilarbeit.ESTEntrindnachtraeglich_pz, M6Teilarbeit.ESTZuschlagSth_pz, M6Teilarbeit.SeilTarifID, " & _
                  "M6Teilarbeit.SeilRueckEntf, M6Teilarbeit.SeilKorrFakt, M6Teilarbeit.SeilZuschlagAodArb, " & _
                  "M6Teilarbeit.SeilZuschlagBodMS, M6Teilarbeit.StckTarifID, M6Teilarbeit.StckEinheitID, " & _
                  "M6Teilarbeit.StckAnzahl, M6Teilarbeit.StckLohnKosten, M6Teilarbeit.StckSachkosten, M6Teilarbeit.MwSt, " & _
                  "M6Teilarbeit.StckDauer_h, M6Teilarbeit.ZeitFASproMAS, M6Teilarbeit.ZeitTarifID, " & _
                  "M6Teilarbeit.ZeitEinheitID, M6Teilarbeit.ZeitAnzahl, M6Teilarbeit.ZeitLeistungMaschine, " & _
                  "M6Teilarbeit.ZeitArbZeit, M6Teilarbeit.ZeitMSZeit, M6Teilarbeit.ZeitESTLohn_EURh, " & _
                  "M6Teilarbeit.ZeitESTMSSatz_EURh, M6Teilarbeit.ZeitSonstKosten_EUR " & _
                  "FROM M6Teilarbeit " & _
                  "WHERE IDHieb = ? AND IDTeilarbeit = ? ;"

        ' The shared connection is opened only when it is Closed and is never closed here, so
        ' later calls reuse the same open connection. In any other state it is used as it is.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSql

        ' The name "@IDHieb" is only a label, because the OLE DB provider binds by position.
        ' SourceColumn matters only when a data adapter maps row values, not for this
        ' ExecuteReader call.
        Dim prmParamM6Teilarbeit01 = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmParamM6Teilarbeit01.SourceColumn = "IDHieb"
        prmParamM6Teilarbeit01.Value = intHiebID

        Dim prmParamM6Teilarbeit02 = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prmParamM6Teilarbeit02.SourceColumn = "IDTeilarbeit"
        prmParamM6Teilarbeit02.Value = shtTaID


        ' HasRows is tested without calling Read, so no column values are fetched. Zero matching
        ' rows give False, and one or more give True.
        drReader = cmdDb.ExecuteReader
        If drReader.HasRows Then
            blnRc = True
        End If

        ' The reader is closed before returning, so the shared connection has no open reader when
        ' the next command runs on it. Setting the locals to Nothing below only drops references
        ' and leaves the connection open.
        If Not drReader.IsClosed Then
            drReader.Close()
        End If

        If Not drReader Is Nothing Then
            drReader = Nothing
        End If
        If Not cmdDb Is Nothing Then
            cmdDb = Nothing
        End If
        FnExistRecordM6Teilarbeit = blnRc

    End Function

    '01.08.2013: Möglichkeit einbauen, um Daten aus Tabelle M0SerienZuordnung zu lesen
    Public Shared Function FnExistM0SerienZuordnungKennung(ByVal shtIDSerie As Short, ByVal strKennung As String, ByVal intModellhiebID As Integer) As Boolean

        ' Returns True only if a single row of M0SerienZuordnung matches all three values IDSerie,
        ' Kennung and ModellHiebID at once. Rows that match just one or two of them count as
        ' absent.
        Dim cmdDb As New OleDbCommand
        Dim prmDb As New OleDbParameter
        Dim drReader As OleDbDataReader
        Dim blnRc As Boolean = False
        Dim strSql As String

        ' The three markers bind in the order IDSerie, Kennung, ModellHiebID, which is the order
        ' of the Parameters.Add calls below. Reordering either side would compare columns with the
        ' wrong values.
        strSql = "SELECT IDSerie, IDBestand, Kennung, ModellHiebID " & _
                  "FROM M0SerienZuordnung " & _
                  "WHERE IDSerie = ? AND Kennung = ? AND ModellHiebID = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSql

        Dim prmParamSerien01 = cmdDb.Parameters.Add("@IDSerie", OleDbType.SmallInt)
        prmParamSerien01.SourceColumn = "IDSerie"
        prmParamSerien01.Value = shtIDSerie

        ' Kennung is passed as a Unicode variable-length string, so the text comparison itself is
        ' done by the database.
        Dim prmParamSerien02 = cmdDb.Parameters.Add("@Kennung", OleDbType.VarWChar)
        prmParamSerien02.SourceColumn = "Kennung"
        prmParamSerien02.Value = strKennung

        Dim prmParamSerien03 = cmdDb.Parameters.Add("@ModellHiebID", OleDbType.Integer)
        prmParamSerien03.SourceColumn = "ModellHiebID"
        prmParamSerien03.Value = intModellhiebID


        drReader = cmdDb.ExecuteReader
        If drReader.HasRows Then
            blnRc = True
        End If

        If Not drReader.IsClosed Then
            drReader.Close()
        End If

        If Not drReader Is Nothing Then
            drReader = Nothing
        End If
        If Not cmdDb Is Nothing Then
            cmdDb = Nothing
        End If
        FnExistM0SerienZuordnungKennung = blnRc

    End Function
    '01.08.2013: Function für neuen Key der Tabelle M0SerienZuordnung
    Public Shared Function FnExistM0SerienZuordnungIdBestand(ByVal shtIDSerie As Short, ByVal shtIDBestand As Short) As Boolean

        ' Runs the same existence test keyed only on (IDSerie, IDBestand). It answers True for any
        ' row with that pair, whatever its Kennung or ModellHiebID. FlagMitGueten and HiebIDNeu
        ' are selected but take no part in the result.
        Dim cmdDb As New OleDbCommand
        Dim prmDb As New OleDbParameter
        Dim drReader As OleDbDataReader
        Dim blnRc As Boolean = False
        Dim strSql As String

        strSql = "SELECT M0SerienZuordnung.IDSerie, M0SerienZuordnung.IDBestand, M0SerienZuordnung.Kennung, M0SerienZuordnung.ModellHiebID, M0SerienZuordnung.FlagMitGueten, M0SerienZuordnung.HiebIDNeu " & _
                  "FROM M0SerienZuordnung " & _
                  "WHERE IDSerie = ? AND IDBestand = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSql

        Dim prmParamSerien01 = cmdDb.Parameters.Add("@IDSerie", OleDbType.SmallInt)
        prmParamSerien01.SourceColumn = "IDSerie"
        prmParamSerien01.Value = shtIDSerie

        Dim prmParamSerien02 = cmdDb.Parameters.Add("@IDBestand", OleDbType.SmallInt)
        prmParamSerien02.SourceColumn = "IDBestand"
        prmParamSerien02.Value = shtIDBestand


        ' Example: with IDSerie 4 and IDBestand 7 stored once under any Kennung, HasRows is True
        ' and the function returns True. With no such pair it returns False.
        drReader = cmdDb.ExecuteReader
        If drReader.HasRows Then
            blnRc = True
        End If

        If Not drReader.IsClosed Then
            drReader.Close()
        End If

        If Not drReader Is Nothing Then
            drReader = Nothing
        End If
        If Not cmdDb Is Nothing Then
            cmdDb = Nothing
        End If
        FnExistM0SerienZuordnungIdBestand = blnRc

    End Function

    Public Shared Sub UpdateM6Teilarbeit(ByVal intHiebID As Integer, ByVal oKosten As clsKosten.Seil)

        MsgBox("Routine UpdateM6Teilarbeit-Seil fehlt noch")

    End Sub
    ''' <summary>
    ''' Writes time-based results of oKosten into the existing M6Teilarbeit row for intHiebID and
    ''' oKosten.Teilarbeit.ID. It reads the full row, sets five Zeit columns and sends the change
    ''' back with a generated UPDATE.
    ''' </summary>
    Public Shared Sub UpdateM6Teilarbeit(ByVal intHiebID As Integer, ByVal oKosten As clsKosten.Zeit)

        ' The sub proceeds only when FnExistRecordM6Teilarbeit finds the row. When none exists,
        ' nothing is written and no row is inserted.
        If FnExistRecordM6Teilarbeit(intHiebID, oKosten.Teilarbeit.ID) Then

            ' The connection is reopened only if Closed. The If further down skips the whole
            ' read-and-write when the connection is in any state other than Open.
            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

            ' OleDbCommandBuilder derives its UPDATE statement from this SELECT. That works only
            ' if a primary-key or unique column of M6Teilarbeit is among the selected columns, so
            ' trimming this list can break the write-back.
            Dim strSql As String = "SELECT M6Teilarbeit.IDHieb, M6Teilarbeit.IDTeilarbeit, M6Teilarbeit.TeilarbeitArtID, " & _
                                      "M6Teilarbeit.LohnformID, M6Teilarbeit.EinsatzID, M6Teilarbeit.Flaechenanteil_pz, " & _
                                      "M6Teilarbeit.BegrenzungsartID, M6Teilarbeit.Begrenzung, M6Teilarbeit.BaID, " & _
                                      "M6Teilarbeit.LNK_pz, M6Teilarbeit.Rotte, M6Teilarbeit.UnternehmerZu_pz, M6Teilarbeit.MwSt_pz, " & _
                                      "M6Teilarbeit.ESTSeilZeitWerkzeug_EURh, M6Teilarbeit.ESTSeilGarantieLohn_EURh, " & _
                                      "M6Teilarbeit.ESTSeilVerdienstGrenze_EURh, M6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, " & _
                                      "M6Teilarbeit.ESTSeilGfaktMS_CtMin, M6Teilarbeit.ESTSeilZeitgrad_pz, " & _
                                      "M6Teilarbeit.SeilZeitMietsatz_EURMAS, M6Teilarbeit.ZeitStckMaschineID, " & _
                                      "M6Teilarbeit.ZeitStckBezugID, M6Teilarbeit.ZeitStckBezug_Wert, M6Teilarbeit.ZeitStckZuschlag_pz, " & _
                                      "M6Teilarbeit.ESTSockellohn_EURh, M6Teilarbeit.ESTZuschlagA_pz, M6Teilarbeit.ESTVorliefEntfIL_m, " & _
                                      "M6Teilarbeit.ESTVorliefEntfIS_m, M6Teilarbeit.ESTStosslaengeIS_m, M6Teilarbeit.ESTEntrindetManuell, " & _
                                      "M6Teilarbeit.ESTEntrindAbKlasseID, M6Teilarbeit.ESTEntrindimSaft_pz, M6Teilarbeit.ESTEntrindausserSaft_pz, " & _
                                      "M6Teilarbeit.ESTEntrindnachtraeglich_pz, M6Teilarbeit.ESTZuschlagSth_pz, M6Teilarbeit.SeilTarifID, " & _
                                      "M6Teilarbeit.SeilRueckEntf, M6Teilarbeit.SeilKorrFakt, M6Teilarbeit.SeilZuschlagAodArb, " & _
                                      "M6Teilarbeit.SeilZuschlagBodMS, M6Teilarbeit.StckTarifID, M6Teilarbeit.StckEinheitID, " & _
                                      "M6Teilarbeit.StckAnzahl, M6Teilarbeit.StckLohnKosten, M6Teilarbeit.StckSachkosten, M6Teilarbeit.MwSt, " & _
                                      "M6Teilarbeit.StckDauer_h, M6Teilarbeit.ZeitFASproMAS, M6Teilarbeit.ZeitTarifID, " & _
                                      "M6Teilarbeit.ZeitEinheitID, M6Teilarbeit.ZeitAnzahl, M6Teilarbeit.ZeitLeistungMaschine, " & _
                                      "M6Teilarbeit.ZeitArbZeit, M6Teilarbeit.ZeitMSZeit, M6Teilarbeit.ZeitESTLohn_EURh, " & _
                                      "M6Teilarbeit.ZeitESTMSSatz_EURh, M6Teilarbeit.ZeitSonstKosten_EUR " & _
                                      "FROM M6Teilarbeit " & _
                                      "WHERE IDHieb = ? AND IDTeilarbeit = ? ;"

            Dim cmdDb As New OleDbCommand(strSql, clsGlobal.cnnDbHieb)
            Dim prmDb As New OleDbParameter

            Dim prmParamHiebID = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
            prmParamHiebID.SourceColumn = "IDHieb"
            prmParamHiebID.Value = intHiebID

            Dim prmParamTaID = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.Integer)
            prmParamTaID.SourceColumn = "IDTeilarbeit"
            prmParamTaID.Value = oKosten.Teilarbeit.ID

            ' The adapter takes cmdDb as its SelectCommand, so Fill runs it with both parameter
            ' values already set.
            Dim adpDb As New OleDbDataAdapter(cmdDb)
            Dim dtsDb As New DataSet

            If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then

                dtsDb.Clear()
                ' Fill leaves the connection open because it was open before the call. It creates
                ' the DataTable named M6Teilarbeit that the lines below look up by that name.
                adpDb.Fill(dtsDb, "M6Teilarbeit")

                ' Creating the builder attaches it to adpDb so that Update can generate an UPDATE
                ' command. The variable is never used again, but without this line Update would
                ' throw because the adapter has no UpdateCommand.
                Dim cmdBuilder As New OleDbCommandBuilder(adpDb)

                ' Rows(0) is reached only after the existence check found a row with the same key
                ' values. If no row is returned, this line throws. If several rows share the pair,
                ' only the first one returned is edited.
                Dim dtrDb As DataRow = dtsDb.Tables("M6Teilarbeit").Rows(0)
                ' BeginEdit and EndEdit group the assignments into one edit. The row turns
                ' Modified once, and column constraints are checked at EndEdit.
                dtrDb.BeginEdit()
                dtrDb("ZeitStckBezug_Wert") = oKosten.BezugWert
                dtrDb("ZeitLeistungMaschine") = oKosten.LeistungMaschine
                dtrDb("ZeitArbZeit") = oKosten.ZeitbedarfArbeiter
                dtrDb("ZeitAnzahl") = oKosten.Anzahl
                dtrDb("ZeitMSZeit") = oKosten.ZeitbedarfMotorsaege
                dtrDb.EndEdit()

                ' Update sends a statement only for rows whose RowState is Modified, here the one
                ' edited row. Columns not assigned above keep the values read by Fill.
                adpDb.Update(dtsDb, "M6Teilarbeit")

            End If

            ' Only references are dropped; the shared connection stays open for the next caller.
            adpDb = Nothing
            cmdDb = Nothing
            dtsDb = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Follows the same read-edit-write sequence as the Zeit overload. It copies six EST values
    ''' from oKosten: two columns in _CtMin and four in _EURh.
    ''' </summary>
    Public Shared Sub UpdateM6Teilarbeit(ByVal intHiebID As Integer, ByVal oKosten As clsKosten.EST)

        ' Without an existing row this overload does nothing. Unlike WriteRecordStueckmasseXHolz,
        ' it does not fall back to an insert.
        If FnExistRecordM6Teilarbeit(intHiebID, oKosten.Teilarbeit.ID) Then

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

            Dim strSql As String = "SELECT M6Teilarbeit.IDHieb, M6Teilarbeit.IDTeilarbeit, M6Teilarbeit.TeilarbeitArtID, " & _
                                      "M6Teilarbeit.LohnformID, M6Teilarbeit.EinsatzID, M6Teilarbeit.Flaechenanteil_pz, " & _
                                      "M6Teilarbeit.BegrenzungsartID, M6Teilarbeit.Begrenzung, M6Teilarbeit.BaID, " & _
                                      "M6Teilarbeit.LNK_pz, M6Teilarbeit.Rotte, M6Teilarbeit.UnternehmerZu_pz, M6Teilarbeit.MwSt_pz, " & _
                                      "M6Teilarbeit.ESTSeilZeitWerkzeug_EURh, M6Teilarbeit.ESTSeilGarantieLohn_EURh, " & _
                                      "M6Teilarbeit.ESTSeilVerdienstGrenze_EURh, M6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, " & _
                                      "M6Teilarbeit.ESTSeilGfaktMS_CtMin, M6Teilarbeit.ESTSeilZeitgrad_pz, " & _
                                      "M6Teilarbeit.SeilZeitMietsatz_EURMAS, M6Teilarbeit.ZeitStckMaschineID, " & _
                                      "M6Teilarbeit.ZeitStckBezugID, M6Teilarbeit.ZeitStckBezug_Wert, M6Teilarbeit.ZeitStckZuschlag_pz, " & _
                                      "M6Teilarbeit.ESTSockellohn_EURh, M6Teilarbeit.ESTZuschlagA_pz, M6Teilarbeit.ESTVorliefEntfIL_m, " & _
                                      "M6Teilarbeit.ESTVorliefEntfIS_m, M6Teilarbeit.ESTStosslaengeIS_m, M6Teilarbeit.ESTEntrindetManuell, " & _
                                      "M6Teilarbeit.ESTEntrindAbKlasseID, M6Teilarbeit.ESTEntrindimSaft_pz, M6Teilarbeit.ESTEntrindausserSaft_pz, " & _
                                      "M6Teilarbeit.ESTEntrindnachtraeglich_pz, M6Teilarbeit.ESTZuschlagSth_pz, M6Teilarbeit.SeilTarifID, " & _
                                      "M6Teilarbeit.SeilRueckEntf, M6Teilarbeit.SeilKorrFakt, M6Teilarbeit.SeilZuschlagAodArb, " & _
                                      "M6Teilarbeit.SeilZuschlagBodMS, M6Teilarbeit.StckTarifID, M6Teilarbeit.StckEinheitID, " & _
                                      "M6Teilarbeit.StckAnzahl, M6Teilarbeit.StckLohnKosten, M6Teilarbeit.StckSachkosten, M6Teilarbeit.MwSt, " & _
                                      "M6Teilarbeit.StckDauer_h, M6Teilarbeit.ZeitFASproMAS, M6Teilarbeit.ZeitTarifID, " & _
                                      "M6Teilarbeit.ZeitEinheitID, M6Teilarbeit.ZeitAnzahl, M6Teilarbeit.ZeitLeistungMaschine, " & _
                                      "M6Teilarbeit.ZeitArbZeit, M6Teilarbeit.ZeitMSZeit, M6Teilarbeit.ZeitESTLohn_EURh, " & _
                                      "M6Teilarbeit.ZeitESTMSSatz_EURh, M6Teilarbeit.ZeitSonstKosten_EUR " & _
                                      "FROM M6Teilarbeit " & _
                                      "WHERE IDHieb = ? AND IDTeilarbeit = ? ;"

            Dim cmdDb As New OleDbCommand(strSql, clsGlobal.cnnDbHieb)
            Dim prmDb As New OleDbParameter

            Dim prmParamHiebID = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
            prmParamHiebID.SourceColumn = "IDHieb"
            prmParamHiebID.Value = intHiebID

            Dim prmParamTaID = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.Integer)
            prmParamTaID.SourceColumn = "IDTeilarbeit"
            prmParamTaID.Value = oKosten.Teilarbeit.ID

            Dim adpDb As New OleDbDataAdapter(cmdDb)
            Dim dtsDb As New DataSet

            If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then

                dtsDb.Clear()
                adpDb.Fill(dtsDb, "M6Teilarbeit")

                Dim cmdBuilder As New OleDbCommandBuilder(adpDb)

                Dim dtrDb As DataRow = dtsDb.Tables("M6Teilarbeit").Rows(0)
                dtrDb.BeginEdit()
                ' Each property goes to the column with the same unit suffix, for example
                ' GeldFaktorArbeiter_CtMin into ESTSeilGfaktArbeiter_CtMin.
                dtrDb("ESTSeilGfaktArbeiter_CtMin") = oKosten.GeldFaktorArbeiter_CtMin
                dtrDb("ESTSeilGfaktMS_CtMin") = oKosten.GeldFaktorMotorsaege_CtMin
                dtrDb("ESTSeilGarantieLohn_EURh") = oKosten.GarantieLohn_EURh
                dtrDb("ESTSeilVerdienstGrenze_EURh") = oKosten.VerdienstGrenze_EURh
                dtrDb("ESTSeilZeitWerkzeug_EURh") = oKosten.Werkzeug_EURh
                dtrDb("ESTSockellohn_EURh") = oKosten.Sockellohn_EURh
                dtrDb.EndEdit()

                ' Only the six EST columns change. The Zeit and Stck columns of the row go back
                ' with the values Fill read.
                adpDb.Update(dtsDb, "M6Teilarbeit")

            End If

            adpDb = Nothing
            cmdDb = Nothing
            dtsDb = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Stueck variant of the write-back: it updates StckLohnKosten, StckSachkosten, StckAnzahl and
    ''' ZeitStckBezug_Wert. The last column is also written by the Zeit overload, so whichever
    ''' overload runs last decides its value.
    ''' </summary>
    Public Shared Sub UpdateM6Teilarbeit(ByVal intHiebID As Integer, ByVal oKosten As clsKosten.Stueck)

        If FnExistRecordM6Teilarbeit(intHiebID, oKosten.Teilarbeit.ID) Then

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

            Dim strSql As String = "SELECT M6Teilarbeit.IDHieb, M6Teilarbeit.IDTeilarbeit, M6Teilarbeit.TeilarbeitArtID, " & _
                                      "M6Teilarbeit.LohnformID, M6Teilarbeit.EinsatzID, M6Teilarbeit.Flaechenanteil_pz, " & _
                                      "M6Teilarbeit.BegrenzungsartID, M6Teilarbeit.Begrenzung, M6Teilarbeit.BaID, " & _
                                      "M6Teilarbeit.LNK_pz, M6Teilarbeit.Rotte, M6Teilarbeit.UnternehmerZu_pz, M6Teilarbeit.MwSt_pz, " & _
                                      "M6Teilarbeit.ESTSeilZeitWerkzeug_EURh, M6Teilarbeit.ESTSeilGarantieLohn_EURh, " & _
                                      "M6Teilarbeit.ESTSeilVerdienstGrenze_EURh, M6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, " & _
                                      "M6Teilarbeit.ESTSeilGfaktMS_CtMin, M6Teilarbeit.ESTSeilZeitgrad_pz, " & _
                                      "M6Teilarbeit.SeilZeitMietsatz_EURMAS, M6Teilarbeit.ZeitStckMaschineID, " & _
                                      "M6Teilarbeit.ZeitStckBezugID, M6Teilarbeit.ZeitStckBezug_Wert, M6Teilarbeit.ZeitStckZuschlag_pz, " & _
                                      "M6Teilarbeit.ESTSockellohn_EURh, M6Teilarbeit.ESTZuschlagA_pz, M6Teilarbeit.ESTVorliefEntfIL_m, " & _
                                      "M6Teilarbeit.ESTVorliefEntfIS_m, M6Teilarbeit.ESTStosslaengeIS_m, M6Teilarbeit.ESTEntrindetManuell, " & _
                                      "M6Teilarbeit.ESTEntrindAbKlasseID, M6Teilarbeit.ESTEntrindimSaft_pz, M6Teilarbeit.ESTEntrindausserSaft_pz, " & _
                                      "M6Teilarbeit.ESTEntrindnachtraeglich_pz, M6Teilarbeit.ESTZuschlagSth_pz, M6Teilarbeit.SeilTarifID, " & _
                                      "M6Teilarbeit.SeilRueckEntf, M6Teilarbeit.SeilKorrFakt, M6Teilarbeit.SeilZuschlagAodArb, " & _
                                      "M6Teilarbeit.SeilZuschlagBodMS, M6Teilarbeit.StckTarifID, M6Teilarbeit.StckEinheitID, " & _
                                      "M6Teilarbeit.StckAnzahl, M6Teilarbeit.StckLohnKosten, M6Teilarbeit.StckSachkosten, M6Teilarbeit.MwSt, " & _
                                      "M6Teilarbeit.StckDauer_h, M6Teilarbeit.ZeitFASproMAS, M6Teilarbeit.ZeitTarifID, " & _
                                      "M6Teilarbeit.ZeitEinheitID, M6Teilarbeit.ZeitAnzahl, M6Teilarbeit.ZeitLeistungMaschine, " & _
                                      "M6Teilarbeit.ZeitArbZeit, M6Teilarbeit.ZeitMSZeit, M6Teilarbeit.ZeitESTLohn_EURh, " & _
                                      "M6Teilarbeit.ZeitESTMSSatz_EURh, M6Teilarbeit.ZeitSonstKosten_EUR " & _
                                      "FROM M6Teilarbeit " & _
                                      "WHERE IDHieb = ? AND IDTeilarbeit = ? ;"

            Dim cmdDb As New OleDbCommand(strSql, clsGlobal.cnnDbHieb)
            Dim prmDb As New OleDbParameter

            Dim prmParamHiebID = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
            prmParamHiebID.SourceColumn = "IDHieb"
            prmParamHiebID.Value = intHiebID

            ' Both markers are bound in WHERE order: IDHieb as Integer first, IDTeilarbeit as
            ' SmallInt second.
            Dim prmParamTaID = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
            prmParamTaID.SourceColumn = "IDTeilarbeit"
            prmParamTaID.Value = oKosten.Teilarbeit.ID

            Dim adpDb As New OleDbDataAdapter(cmdDb)
            Dim dtsDb As New DataSet

            If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then

                dtsDb.Clear()
                adpDb.Fill(dtsDb, "M6Teilarbeit")

                Dim cmdBuilder As New OleDbCommandBuilder(adpDb)

                ' As in the other overloads, this relies on the existence check having found the
                ' row and edits only the first row returned.
                Dim dtrDb As DataRow = dtsDb.Tables("M6Teilarbeit").Rows(0)
                dtrDb.BeginEdit()
                dtrDb("StckLohnKosten") = oKosten.LohnKosten
                dtrDb("StckSachkosten") = oKosten.SachKosten
                dtrDb("StckAnzahl") = oKosten.Anzahl
                dtrDb("ZeitStckBezug_Wert") = oKosten.BezugWert
                dtrDb.EndEdit()

                adpDb.Update(dtsDb, "M6Teilarbeit")

            End If

            adpDb = Nothing
            cmdDb = Nothing
            dtsDb = Nothing

        End If

    End Sub

    'Neue Routine : clsM6.clsStueckmasse
    Public Shared Sub WriteRecordStueckmasseXHolz(ByVal oStueckmasse As clsM6.clsStueckmasse)

        ' When FnExistRecordStueckmasse reports a row for (IDTeilarbeit, BaumartID), that row is
        ' updated through cnnDbWork. Otherwise the whole object is handed to
        ' InsertRecordStueckmasse in the Else branch.
        If FnExistRecordStueckmasse(oStueckmasse.IDTeilarbeit, oStueckmasse.BaumartID) Then

            If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

            ' Unlike the M6Teilarbeit queries, this one filters only by IDTeilarbeit and
            ' BaumartID, with no IDHieb, and runs on cnnDbWork. The selected columns must still
            ' include a key column for the command builder.
            Dim strSql As String = "SELECT M6Stueckmasse.IDStueckmasse, M6Stueckmasse.IDTeilarbeit, M6Stueckmasse.LosNrID, M6Stueckmasse.NbLb, M6Stueckmasse.BaumartID, M6Stueckmasse.BaumartName, M6Stueckmasse.HksSorteID, M6Stueckmasse.HksSorteName, M6Stueckmasse.SortimentName, M6Stueckmasse.BHD_cmmR, M6Stueckmasse.Stueckzahl, M6Stueckmasse.VolumenVerwertet_EfmoR, M6Stueckmasse.VolumenBaum_EfmoR, M6Stueckmasse.VolumenBaum_EfmmR, M6Stueckmasse.VolumenSorten_EfmoR, M6Stueckmasse.BHDXlang_cmmR, M6Stueckmasse.StueckzahlXlang, M6Stueckmasse.VolumenBaumXlang_EfmoR, M6Stueckmasse.Kurzholz, M6Stueckmasse.Vermessen, M6Stueckmasse.VolumenVerwertet_EfmmR, M6Stueckmasse.VolumenEnergieholz_SrmmR, M6Stueckmasse.IDEHBezug, M6Stueckmasse.SortenvolumenFlag, M6Stueckmasse.AktMasseFlag, M6Stueckmasse.Datenstand " & _
                                        "FROM M6Stueckmasse " & _
                                        "WHERE IDTeilarbeit = ? AND BaumartID = ? ;"

            Dim cmdDb As New OleDbCommand(strSql, clsGlobal.cnnDbWork)
            Dim prmDb As New OleDbParameter

            ' Both markers are bound as SmallInt in the order IDTeilarbeit, BaumartID, matching
            ' the WHERE clause.
            Dim prmParamM6Stueckmasse01 = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
            prmParamM6Stueckmasse01.SourceColumn = "IDTeilarbeit"
            prmParamM6Stueckmasse01.Value = oStueckmasse.IDTeilarbeit

            Dim prmParamM6Stueckmasse02 = cmdDb.Parameters.Add("@BaumartID", OleDbType.SmallInt)
            prmParamM6Stueckmasse02.SourceColumn = "BaumartID"
            prmParamM6Stueckmasse02.Value = oStueckmasse.BaumartID

            Dim adpDb As New OleDbDataAdapter(cmdDb)
            Dim dtsDb As New DataSet

            If clsGlobal.cnnDbWork.State = ConnectionState.Open Then

                dtsDb.Clear()
                adpDb.Fill(dtsDb, "M6Stueckmasse")

                ' The work connection is closed right after Fill. The later adpDb.Update then
                ' opens it itself and closes it again, because a data adapter restores a
                ' connection it found closed.
                clsGlobal.cnnDbWork.Close()

                Dim cmdBuilder As New OleDbCommandBuilder(adpDb)

                ' Only NbLb, SortimentName and the three Xlang values are changed; every other
                ' column is written back as read.
                Dim dtrDb As DataRow = dtsDb.Tables("M6Stueckmasse").Rows(0)
                dtrDb.BeginEdit()
                dtrDb("NbLb") = oStueckmasse.NbLb
                dtrDb("SortimentName") = oStueckmasse.SortimentName
                ' The object's Xlang-prefixed properties map to columns that carry Xlang later in
                ' the name, for example XlangStueckzahl into StueckzahlXlang.
                dtrDb("StueckzahlXlang") = oStueckmasse.XlangStueckzahl
                dtrDb("VolumenBaumXlang_EfmoR") = oStueckmasse.XlangVolumenBaum_EfmoR
                dtrDb("BHDXlang_cmmR") = oStueckmasse.XlangBHD_cmmR
                dtrDb.EndEdit()

                adpDb.Update(dtsDb, "M6Stueckmasse")

            End If
        Else
            ' neuen Datensatz anlegen 
            InsertRecordStueckmasse(oStueckmasse)
        End If

    End Sub

    '04.08.2008: EST_Stuecksätze lesen
    Public Shared Function FnExistM6ESTStuecksaetze(ByVal intHiebID As Integer, ByVal shtTaID As Short) As Boolean

        ' Returns True when M6ESTStuecksaetze has at least one row for (intHiebID, shtTaID).
        ' Whether one or several rows match makes no difference to the result.
        Dim cmdDb As New OleDbCommand
        Dim prmDb As New OleDbParameter
        Dim drReader As OleDbDataReader
        Dim blnRc As Boolean = False
        Dim strSql As String

        ' Binding follows FnExistRecordM6Teilarbeit: IDHieb as Integer first, IDTeilarbeit as
        ' SmallInt second, in the order of the Add calls below.
        strSql = "SELECT M6ESTStuecksaetze.IDHieb, M6ESTStuecksaetze.IDTeilarbeit, M6ESTStuecksaetze.KostenartID, " & _
                  "M6ESTStuecksaetze.EinheitID, M6ESTStuecksaetze.AnzahlEinheit, M6ESTStuecksaetze.LohnKosten, " & _
                  "M6ESTStuecksaetze.Sachkosten, M6ESTStuecksaetze.Zuschlag_pz, M6ESTStuecksaetze.MwSt, " & _
                  "M6ESTStuecksaetze.MwSt_pz, M6ESTStuecksaetze.Dauer_h, M6ESTStuecksaetze.Rotte, M6ESTStuecksaetze.LNK_pz " & _
                  "FROM M6ESTStuecksaetze " & _
                  "WHERE IDHieb = ? AND IDTeilarbeit = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSql

        Dim prmParamM6Teilarbeit01 = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmParamM6Teilarbeit01.SourceColumn = "IDHieb"
        prmParamM6Teilarbeit01.Value = intHiebID

        Dim prmParamM6Teilarbeit02 = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prmParamM6Teilarbeit02.SourceColumn = "IDTeilarbeit"
        prmParamM6Teilarbeit02.Value = shtTaID


        ' Example: for intHiebID 12 and shtTaID 3 with two matching rows, HasRows is True and the
        ' function returns True, the same as with one row. With none it returns False.
        drReader = cmdDb.ExecuteReader
        If drReader.HasRows Then
            blnRc = True
        End If

        If Not drReader.IsClosed Then
            drReader.Close()
        End If

        If Not drReader Is Nothing Then
            drReader = Nothing
        End If
        If Not cmdDb Is Nothing Then
            cmdDb = Nothing
        End If
        FnExistM6ESTStuecksaetze = blnRc

    End Function


End Class
