' Reads and checks harvest data through OleDb for the shared clsDB class. The Read routines fill a
' DataTable the caller passes in from M4Sortenstueck, M4Los or M5ResLos. The Fn routines report
' whether matching M6Stueckmasse, M6ResLos or ResBaHieb rows exist. The Delete routines remove
' rows from a named table. Each routine uses clsGlobal.cnnDbWork or clsGlobal.cnnDbHieb and opens
' it first when its state is Closed; values go in through positional ? placeholders, so parameters
' must be added in the order their placeholders appear. Some routines close cnnDbWork after
' filling and others leave it open, so callers can find the connection in either state afterwards.
Imports System.Data.OleDb

Partial Public Class clsDB

    ''' <summary>
    ''' Holds the command head that both DeleteWorkM4StueckListenDerbEH overloads put in front of "
    ''' FROM &lt;table&gt; WHERE ...". The SQL is built by plain concatenation, so this must hold a
    ''' valid command head before either overload runs.
    ''' </summary>
    Public Shared strDelete_WORK As String  ' Befehl zum löschen von Datensätzen in der WorkDB <- bei tblM4Sortenstück ist der Delete-Befehl nicht template- woder bildschirmabhängig 

#Region "selects M4Los, M5ResLos, M6ResLos"

#Region "selects M6Stueckmasse, M4SortenStueck"


    ''' <summary>
    ''' Returns True when at least one M6Stueckmasse row has IDTeilarbeit equal to shtTaID and
    ''' BaumartID equal to shtIdBA. None of the selected columns is ever read; only HasRows decides
    ''' the result.
    ''' </summary>
    Public Shared Function FnExistRecordStueckmasse(ByVal shtTaID As Int16, ByVal shtIdBA As Int16) As Boolean
        Dim cmmSQL As New OleDb.OleDbCommand
        Dim strSQL As String
        Dim cmmReaderM6ResLosKH As OleDb.OleDbDataReader
        Dim ParaResLosIDHieb As New OleDb.OleDbParameter
        Dim ParaResLosIDBA As OleDb.OleDbParameter
        Dim bolReturnValue As Boolean

        ' Starting at False means an empty result set returns False.
        bolReturnValue = False

        strSQL = "SELECT M6Stueckmasse.IDStueckmasse, M6Stueckmasse.IDTeilarbeit, M6Stueckmasse.LosNrID, M6Stueckmasse.NbLb, M6Stueckmasse.BaumartID, M6Stueckmasse.BaumartName, M6Stueckmasse.HksSorteID, M6Stueckmasse.HksSorteName, M6Stueckmasse.SortimentName, M6Stueckmasse.BHD_cmmR, M6Stueckmasse.Stueckzahl, M6Stueckmasse.VolumenVerwertet_EfmoR, M6Stueckmasse.VolumenBaum_EfmoR, M6Stueckmasse.VolumenBaum_EfmmR, " & _
                "M6Stueckmasse.VolumenSorten_EfmoR, M6Stueckmasse.BHDXlang_cmmR, M6Stueckmasse.StueckzahlXlang, M6Stueckmasse.VolumenBaumXlang_EfmoR, M6Stueckmasse.Kurzholz, M6Stueckmasse.Vermessen, M6Stueckmasse.VolumenVerwertet_EfmmR, M6Stueckmasse.VolumenEnergieholz_SrmmR, M6Stueckmasse.IDEHBezug, M6Stueckmasse.SortenvolumenFlag, M6Stueckmasse.AktMasseFlag, M6Stueckmasse.Datenstand " & _
                "FROM M6Stueckmasse WHERE IDTeilarbeit = ? AND BaumartID = ? ;"

        ' Opens the work database only when it is Closed, so a connection that an earlier call
        ' left Open is reused; this function does not close it again.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        With cmmSQL
            .Connection = clsGlobal.cnnDbWork
            .CommandText = strSQL
        End With

        ' OleDb binds ? placeholders by position, not by name, so IDTeilarbeit must be added
        ' before BaumartID to match the WHERE clause. Both are SmallInt, matching the Int16
        ' arguments.
        ParaResLosIDHieb = cmmSQL.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        ParaResLosIDHieb.SourceColumn = "IDTeilarbeit"
        ParaResLosIDHieb.Value = shtTaID

        ParaResLosIDBA = cmmSQL.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        ParaResLosIDBA.SourceColumn = "BaumartID"
        ParaResLosIDBA.Value = shtIdBA

        cmmReaderM6ResLosKH = cmmSQL.ExecuteReader

        ' HasRows becomes True as soon as one row matches, so the reader is never advanced; two
        ' matching rows still just give True.
        If cmmReaderM6ResLosKH.HasRows Then bolReturnValue = True

        ' Closing the reader frees cnnDbWork for the next command, because an OleDb connection
        ' cannot run another command while a reader on it is open.
        If cmmReaderM6ResLosKH.IsClosed = False Then cmmReaderM6ResLosKH.Close()

        If Not cmmReaderM6ResLosKH Is Nothing Then cmmReaderM6ResLosKH = Nothing
        If Not cmmSQL Is Nothing Then cmmSQL = Nothing

        Return bolReturnValue

    End Function


    ' Werte in Tablle M4SortenStueck holen
    Public Shared Sub ReadM4SortenStueck(ByVal intHiebID As Integer, ByRef tblM4Res As DataTable)

        ' Sums the M4Sortenstueck pieces of one IDHieb per LosNr, IDBa, IDKollektiv, HKSKlasse,
        ' Guete and HksSorteID into a new tblM4Res, then closes cnnDbWork.
        Dim strSQL As String
        Dim cmmM4Res As OleDb.OleDbCommand
        Dim prmM4Res As New OleDbParameter
        Dim adpM4SortenStueck As OleDb.OleDbDataAdapter


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        ' Each measure is multiplied by BaumNrAnzahl * AnzahlStueck before summing, so the sums
        ' are totals over all pieces. A row with BaumNrAnzahl 3, AnzahlStueck 2 and DmoR 30 adds 6
        ' to Stueck and 180 to DmoRSum, and DmoRSum divided by Stueck gives the piece-weighted
        ' mean. HAVING on IDHieb gives the same rows as WHERE would, because IDHieb is a grouping
        ' column.
        strSQL = "SELECT LosNr, IDBa, IDHieb, IDKollektiv, HKSKlasse, Guete, HksSorteID, SUM(BaumNrAnzahl * AnzahlStueck) AS Stueck, SUM(DmoR * (BaumNrAnzahl * AnzahlStueck)) AS DmoRSum, SUM(DmmR * (BaumNrAnzahl * AnzahlStueck)) AS DmmRSum, SUM(DzmR * (BaumNrAnzahl * AnzahlStueck)) AS DzmRSum, SUM(DzoR * (BaumNrAnzahl * AnzahlStueck)) AS DzoRSum, SUM(Laenge * (BaumNrAnzahl * AnzahlStueck)) AS LaengeSum, SUM(Vol_EfmmR * (BaumNrAnzahl * AnzahlStueck)) AS Volum_mRSum, SUM(Vol_EfmoR * (BaumNrAnzahl * AnzahlStueck)) AS Volum_oRSum " &
                 "FROM M4Sortenstueck GROUP BY LosNr, IDBa, IDHieb, IDKollektiv, HKSKlasse, Guete, HksSorteID HAVING (IDHieb = ? ) ORDER BY IDHieb, IDKollektiv, IDBa, LosNr, Guete DESC, HKSKlasse;"

        ' When clsGlobal.flagDBVersion82andHigher is set, the base query is replaced by one with
        ' the same grouping and order. It adds weighted sums of DmoRoA_cm, DmmRoA_cm, VolmRoA_Vfm,
        ' VoloRoA_Vfm, Biomasse_mR_kg and Biomasse_oR_kg, so those result columns are present only
        ' in that case.
        If clsGlobal.flagDBVersion82andHigher Then
            strSQL = "SELECT LosNr, IDBa, IDHieb, IDKollektiv, HKSKlasse, Guete, HksSorteID, SUM(BaumNrAnzahl * AnzahlStueck) AS Stueck, SUM(DmoR * (BaumNrAnzahl * AnzahlStueck)) AS DmoRSum, SUM(DmmR * (BaumNrAnzahl * AnzahlStueck)) AS DmmRSum, SUM(DzmR * (BaumNrAnzahl * AnzahlStueck)) AS DzmRSum, SUM(DzoR * (BaumNrAnzahl * AnzahlStueck)) AS DzoRSum, SUM(Laenge * (BaumNrAnzahl * AnzahlStueck)) AS LaengeSum, SUM(Vol_EfmmR * (BaumNrAnzahl * AnzahlStueck)) AS Volum_mRSum, SUM(Vol_EfmoR * (BaumNrAnzahl * AnzahlStueck)) AS Volum_oRSum, SUM(DmoRoA_cm *  (BaumNrAnzahl * AnzahlStueck)) AS DmoRSum_oA,  SUM(DmmRoA_cm * (BaumNrAnzahl * AnzahlStueck)) As DmmRSum_oA, SUM(VolmRoA_Vfm * (BaumNrAnzahl * AnzahlStueck)) As Volum_mRSum_oA, SUM(VoloRoA_Vfm * (BaumNrAnzahl * AnzahlStueck)) As Volum_oRSum_oA,  SUM(Biomasse_mR_kg * (BaumNrAnzahl * AnzahlStueck)) As Biomasse_mRSum_kg, SUM(Biomasse_oR_kg * (BaumNrAnzahl * AnzahlStueck)) As Biomasse_oRSum_kg  " & _
                     "FROM M4Sortenstueck GROUP BY LosNr, IDBa, IDHieb, IDKollektiv, HKSKlasse, Guete, HksSorteID HAVING (IDHieb = ? ) ORDER BY IDHieb, IDKollektiv, IDBa, LosNr, Guete DESC, HKSKlasse;"
        End If

        cmmM4Res = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        ' The single ? placeholder sits in the HAVING clause, and this one Integer parameter fills
        ' it.
        prmM4Res = cmmM4Res.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmM4Res.SourceColumn = "IDHieb"
        prmM4Res.Value = intHiebID

        adpM4SortenStueck = New OleDb.OleDbDataAdapter(cmmM4Res)

        ' A new table is created only when the connection is Open; otherwise the tblM4Res the
        ' caller passed stays unchanged. Because the connection is already open, Fill leaves it
        ' open, and the Close below leaves cnnDbWork Closed for the next caller.
        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then 'connection to work successfully opened
            tblM4Res = New DataTable
            adpM4SortenStueck.Fill(tblM4Res)

            clsGlobal.cnnDbWork.Close()  ' Close Connection

        End If

        If Not adpM4SortenStueck Is Nothing Then adpM4SortenStueck = Nothing

    End Sub


    ' Werte in Tabelle M4SortenStueck holen
    Public Shared Sub ReadM4SortenStueck(ByVal sSQL As String, ByVal intHiebID As Integer, ByRef tblM4Res As DataTable)

        ' Follows the same steps as the overload above, but the caller supplies the whole SQL
        ' text. That text must carry one ? placeholder for intHiebID. The result replaces
        ' tblM4Res, and cnnDbWork is closed afterwards.
        Dim cmmM4Res As OleDb.OleDbCommand
        Dim prmM4Res As New OleDbParameter
        Dim adpM4SortenStueck As OleDb.OleDbDataAdapter


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmmM4Res = New OleDb.OleDbCommand(sSQL, clsGlobal.cnnDbWork)

        prmM4Res = cmmM4Res.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmM4Res.SourceColumn = "IDHieb"
        prmM4Res.Value = intHiebID

        adpM4SortenStueck = New OleDb.OleDbDataAdapter(cmmM4Res)

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then 'connection to work successfully opened
            tblM4Res = New DataTable
            adpM4SortenStueck.Fill(tblM4Res)

            clsGlobal.cnnDbWork.Close()  ' Close Connection

        End If

        If Not adpM4SortenStueck Is Nothing Then adpM4SortenStueck = Nothing

    End Sub

#End Region


#Region "select M4Los"
    'Auslesen  M4Los 
    Public Shared Sub ReadM4Los(ByVal HiebID As Integer, ByVal myBaKoll As clsGlobal.stcBaKollektiv, ByRef tblM4Los As DataTable)
        ' Fills tblM4Los with the M4Los rows of one HiebID, IDBa and IDKollektiv, ordered by
        ' IDLosNr within that key. The connection is opened if needed but not closed here.
        Dim cmmM4Los As OleDb.OleDbCommand
        Dim adpM4Los As OleDb.OleDbDataAdapter
        Dim prmResLosIDHieb As New OleDb.OleDbParameter
        Dim prmResLosIDBA As OleDb.OleDbParameter
        Dim paramResLosIDKollektiv As OleDb.OleDbParameter


        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        ' Holzernte 7.0.2
        Dim strSQL = "SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, " & _
                        "M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, M4Los.Baumfallende, M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, " & _
                        "M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm, " & _
                        "M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment " & _
                    " FROM M4Los " & _
                    " WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? " & _
                    " ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr ;"

        ' In this class, M4Los is read through both connections: the ReadM4Los overloads use
        ' cnnDbHieb and the ReadM4LosWork overloads use cnnDbWork.
        cmmM4Los = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        ' Parameters are added in WHERE order: IDHieb as Integer, then IDBa and IDKollektiv as
        ' SmallInt taken from myBaKoll.Ba and myBaKoll.Kollektiv.
        prmResLosIDHieb = cmmM4Los.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmResLosIDHieb.SourceColumn = "IDHieb"
        prmResLosIDHieb.Value = HiebID
        prmResLosIDBA = cmmM4Los.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmResLosIDBA.SourceColumn = "IDBa"
        prmResLosIDBA.Value = myBaKoll.Ba
        paramResLosIDKollektiv = cmmM4Los.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        paramResLosIDKollektiv.SourceColumn = "IDKollektiv"
        paramResLosIDKollektiv.Value = myBaKoll.Kollektiv

        adpM4Los = New OleDb.OleDbDataAdapter(cmmM4Los)

        ' A new table is created only when the connection is Open; otherwise tblM4Los is left as
        ' the caller passed it.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then 'connection successfully opened
            tblM4Los = New DataTable
            adpM4Los.Fill(tblM4Los)
        End If

        If Not adpM4Los Is Nothing Then adpM4Los = Nothing

    End Sub


#Region "M4Los für ein Tablet HiebID"
    'Auslesen  M4Los für ein Tablet HiebID
    Public Shared Sub ReadM4Los(ByVal HiebID As Integer, ByRef tblM4Los As DataTable)
        ' Returns every M4Los row of one HiebID from cnnDbHieb, across all IDBa and IDKollektiv
        ' values, sorted by IDBa, IDKollektiv and IDLosNr. No IDLosNr filter applies here, unlike
        ' ReadM4LosWork with the same arguments.
        Dim cmmM4Los As OleDb.OleDbCommand
        Dim adpM4Los As OleDb.OleDbDataAdapter
        Dim prmResLosIDHieb As New OleDb.OleDbParameter

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        ' Holzernte 7.0.2
        Dim strSQL = "SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, " & _
                      "M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, M4Los.Baumfallende, M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, " & _
                      "M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm, " & _
                      "M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment " & _
                  " FROM M4Los WHERE IDHieb = ? " & _
                  " ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr ;"

        cmmM4Los = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        prmResLosIDHieb = cmmM4Los.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmResLosIDHieb.SourceColumn = "IDHieb"
        prmResLosIDHieb.Value = HiebID

        adpM4Los = New OleDb.OleDbDataAdapter(cmmM4Los)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then 'connection successfully opened
            tblM4Los = New DataTable
            adpM4Los.Fill(tblM4Los)
        End If

        If Not cmmM4Los Is Nothing Then cmmM4Los = Nothing
        If Not adpM4Los Is Nothing Then adpM4Los = Nothing

    End Sub

#End Region

#Region "M4Los mit Key"
    'Auslesen  M4Los 
    Public Shared Sub ReadM4Los(ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, ByRef tblM4Los As DataTable)

        ' Runs the same query as the myBaKoll overload, but IdHieb, IdBa and IdKollektiv all come
        ' from one stcKeyKollektiv. The rows are read from cnnDbHieb, and the connection stays
        ' open.
        Dim cmmM4Los As OleDb.OleDbCommand
        Dim adpM4Los As OleDb.OleDbDataAdapter
        Dim prmResLosIDHieb As New OleDb.OleDbParameter
        Dim prmResLosIDBA As OleDb.OleDbParameter
        Dim paramResLosIDKollektiv As OleDb.OleDbParameter

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        ' Holzernte 7.0.2
        Dim strSQL = "SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, " &
                      "M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, M4Los.Baumfallende, M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, " &
                      "M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm, " &
                      "M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment " &
                  " FROM M4Los WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? " &
                  " ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr ;"

        cmmM4Los = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        ' The Add order IdHieb, IdBa, IdKollektiv follows the placeholders in the WHERE clause.
        ' Swapping two Add calls would compare values against the wrong columns without raising an
        ' error.
        prmResLosIDHieb = cmmM4Los.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmResLosIDHieb.SourceColumn = "IDHieb"
        prmResLosIDHieb.Value = AktuellerKey.IdHieb
        prmResLosIDBA = cmmM4Los.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmResLosIDBA.SourceColumn = "IDBa"
        prmResLosIDBA.Value = AktuellerKey.IdBa
        paramResLosIDKollektiv = cmmM4Los.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        paramResLosIDKollektiv.SourceColumn = "IDKollektiv"
        paramResLosIDKollektiv.Value = AktuellerKey.IdKollektiv

        adpM4Los = New OleDb.OleDbDataAdapter(cmmM4Los)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then 'connection successfully opened
            tblM4Los = New DataTable
            adpM4Los.Fill(tblM4Los)
        End If

        If Not adpM4Los Is Nothing Then adpM4Los = Nothing

    End Sub
#End Region

#Region "Aufruf von Losübersicht und evtl. auch Teilarbeitverwaltung"

    ''' <summary>
    ''' Reads a short M4Los column set for one HiebID from cnnDbWork and closes the connection after
    ''' filling. The condition IDLosNr &gt; 0 drops rows whose lot number is 0 or negative: IDLosNr
    ''' 0 is left out, while 1 is kept.
    ''' </summary>
    Public Shared Sub ReadM4LosWork(ByVal HiebID As Integer, ByRef tblM4Los As DataTable)

        Dim cmmM4Los As OleDb.OleDbCommand
        Dim adpM4Los As OleDb.OleDbDataAdapter
        Dim prmResLosIDHieb As New OleDb.OleDbParameter


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        Dim strSQL As String = "SELECT IDBa, IDHieb, IDKollektiv, IDLosNr, Sortiment, GuetevonID, HKSSorteID FROM M4Los WHERE (IDHieb = ?) AND (IDLosNr > 0) ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr;"

        cmmM4Los = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        prmResLosIDHieb = cmmM4Los.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmResLosIDHieb.SourceColumn = "IDHieb"
        prmResLosIDHieb.Value = HiebID

        adpM4Los = New OleDb.OleDbDataAdapter(cmmM4Los)

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then 'connection to work successfully opened
            tblM4Los = New DataTable
            adpM4Los.Fill(tblM4Los)

            clsGlobal.cnnDbWork.Close()  ' Close Connection

        End If

        If Not adpM4Los Is Nothing Then adpM4Los = Nothing

    End Sub


    ''' <summary>
    ''' Works like the overload above but is narrowed to one IDBa and IDKollektiv from myBaKoll.
    ''' This query has no IDLosNr &gt; 0 condition, so rows with IDLosNr 0 or below are returned
    ''' too.
    ''' </summary>
    Public Shared Sub ReadM4LosWork(ByVal HiebID As Integer, ByVal myBaKoll As clsGlobal.stcBaKollektiv, ByRef tblM4Los As DataTable)

        Dim cmmM4Los As OleDb.OleDbCommand
        Dim adpM4Los As OleDb.OleDbDataAdapter
        Dim prmResLosIDHieb As New OleDb.OleDbParameter
        Dim prmResLosIDBA As OleDb.OleDbParameter
        Dim paramResLosIDKollektiv As OleDb.OleDbParameter

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        Dim strSQL As String = "SELECT IDBa, IDHieb, IDKollektiv, IDLosNr, Sortiment, GuetevonID, HKSSorteID FROM M4Los WHERE (IDHieb = ?) " &
                               " AND IDBa = ? AND IDKollektiv = ? " &
                               " ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr;"

        cmmM4Los = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        prmResLosIDHieb = cmmM4Los.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmResLosIDHieb.SourceColumn = "IDHieb"
        prmResLosIDHieb.Value = HiebID
        prmResLosIDBA = cmmM4Los.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmResLosIDBA.SourceColumn = "IDBa"
        prmResLosIDBA.Value = myBaKoll.Ba
        paramResLosIDKollektiv = cmmM4Los.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        paramResLosIDKollektiv.SourceColumn = "IDKollektiv"
        paramResLosIDKollektiv.Value = myBaKoll.Kollektiv

        adpM4Los = New OleDb.OleDbDataAdapter(cmmM4Los)

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then 'connection to work successfully opened
            tblM4Los = New DataTable
            adpM4Los.Fill(tblM4Los)

            clsGlobal.cnnDbWork.Close()  ' Close Connection

        End If

        If Not adpM4Los Is Nothing Then adpM4Los = Nothing

    End Sub
#End Region

#End Region

#Region "selects M5ResLos"

    ''' <summary>
    ''' Fills tblM5ResLos with the M5ResLos rows of one key, skipping rows with GueteID below 0 and
    ''' sorting by GueteID ascending; GueteID -1 is excluded, and 0 comes first. Unlike the M4 work
    ''' readers, this leaves cnnDbWork open afterwards.
    ''' </summary>
    Public Shared Sub ReadM5ResLos(ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, ByRef tblM5ResLos As DataTable)

        Dim strSQL As String
        Dim cmmM5ResLos As OleDb.OleDbCommand
        Dim adptM5ResLos As OleDb.OleDbDataAdapter
        Dim prmResLosIDHieb As New OleDb.OleDbParameter
        Dim prmResLosIDBA As OleDb.OleDbParameter
        Dim paramResLosIDKollektiv As OleDb.OleDbParameter

        strSQL = "SELECT M5ResLos.IDHieb, M5ResLos.IDBa, M5ResLos.BaumartName, M5ResLos.IDKollektiv, M5ResLos.IDLosNr, M5ResLos.SortimentName, M5ResLos.GueteID, M5ResLos.GueteName, M5ResLos.HKSSorteID, M5ResLos.HKSSorteName, M5ResLos.Vol_EfmoR, M5ResLos.Vol_EfmmR, M5ResLos.mLaenge_m, M5ResLos.mDm_cmoR, M5ResLos.Anzahl " &
             "FROM M5ResLos WHERE (IDHieb = ? AND IDBa = ? AND IDKollektiv = ? ) AND ( GueteID > -1 ) ORDER BY GueteID ASC; "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmmM5ResLos = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        ' The three parameters follow the WHERE order IDHieb, IDBa, IDKollektiv, and all three
        ' values come from AktuellerKey.
        prmResLosIDHieb = cmmM5ResLos.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmResLosIDHieb.SourceColumn = "IDHieb"
        prmResLosIDHieb.Value = AktuellerKey.IdHieb
        prmResLosIDBA = cmmM5ResLos.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmResLosIDBA.SourceColumn = "IDBa"
        prmResLosIDBA.Value = AktuellerKey.IdBa
        paramResLosIDKollektiv = cmmM5ResLos.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        paramResLosIDKollektiv.SourceColumn = "IDKollektiv"
        paramResLosIDKollektiv.Value = AktuellerKey.IdKollektiv

        adptM5ResLos = New OleDb.OleDbDataAdapter(cmmM5ResLos)

        ' If cnnDbWork is not Open, tblM5ResLos keeps whatever the caller passed in.
        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then 'connection to work successfully opened
            tblM5ResLos = New DataTable
            adptM5ResLos.Fill(tblM5ResLos)
        End If

    End Sub


    ''' <summary>
    ''' Runs caller-supplied SQL against cnnDbWork with intHiebID bound to its ? placeholder and
    ''' puts the result in tblM4Res. The connection remains open after Fill.
    ''' </summary>
    Public Shared Sub ReadM5ResLos(ByVal sSql As String, ByVal intHiebID As Integer, ByRef tblM4Res As DataTable)

        Dim cmmM5Res As OleDb.OleDbCommand
        Dim prmM5Res As New OleDbParameter
        Dim adpM5ResLos As OleDb.OleDbDataAdapter

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmmM5Res = New OleDb.OleDbCommand(sSql, clsGlobal.cnnDbWork)

        prmM5Res = cmmM5Res.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmM5Res.SourceColumn = "IDHieb"
        prmM5Res.Value = intHiebID

        adpM5ResLos = New OleDb.OleDbDataAdapter(cmmM5Res)

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then 'connection to work successfully opened
            tblM4Res = New DataTable
            adpM5ResLos.Fill(tblM4Res)

        End If

        If Not adpM5ResLos Is Nothing Then adpM5ResLos = Nothing


    End Sub

#End Region

#Region "DeleteWorkM4StueckListenDerbEH"
    '-------------------------------------------------------------------------------------
    ' Purpose:	Delete Data M4Stueck für Losverwaltung Derbholz EH
    '
    '------------------------------------------------------------------------------------
    Public Shared Sub DeleteWorkM4StueckListenDerbEH(ByVal Key As clsGlobal.stcKeyKollektiv, ByVal strTabellenName As String, ByVal intBaumNr As Integer)

        ' Deletes, from the table named by strTabellenName, the rows of one key and one BaumNr
        ' whose HksSorteID equals 4. The table name is concatenated into the command text, so that
        ' table must have IDHieb, IDKollektiv, IDBa, BaumNr and HksSorteID columns.
        Dim cmmWorkM4Res As OleDb.OleDbCommand
        Dim strSQL As String

        Dim prmResIDHieb As OleDbParameter
        Dim prmResIDKollektiv As OleDbParameter
        Dim prmResIDBa As OleDbParameter
        Dim prmResBaumNr As OleDbParameter

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        'Delete
        strSQL = strDelete_WORK & " FROM " & strTabellenName & " WHERE (IDHieb = ? ) AND (IDKollektiv = ? ) AND (IDBa = ? ) AND (BaumNr = ? ) AND (HksSorteID = 4 )"


        cmmWorkM4Res = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        With cmmWorkM4Res

            ' This WHERE clause orders IDKollektiv before IDBa, unlike the Read queries, so the
            ' parameters are added in exactly the order IDHieb, IDKollektiv, IDBa, BaumNr.
            prmResIDHieb = cmmWorkM4Res.Parameters.Add("@IDHieb", OleDbType.Integer)
            prmResIDHieb.SourceColumn = "IDHieb"
            prmResIDHieb.Value = Key.IdHieb
            prmResIDKollektiv = cmmWorkM4Res.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            prmResIDKollektiv.SourceColumn = "IDKollektiv"
            prmResIDKollektiv.Value = Key.IdKollektiv
            prmResIDBa = cmmWorkM4Res.Parameters.Add("@IDBa", OleDbType.SmallInt)
            prmResIDBa.SourceColumn = "IDBa"
            prmResIDBa.Value = Key.IdBa
            prmResBaumNr = cmmWorkM4Res.Parameters.Add("@BaumNr", OleDbType.Integer)
            prmResBaumNr.SourceColumn = "BaumNr"
            prmResBaumNr.Value = intBaumNr

            ' Runs the delete on the open cnnDbWork and does not close it. A key with no matching
            ' rows deletes nothing, and the affected-row count is not used.
            .ExecuteNonQuery()

        End With

        If Not cmmWorkM4Res Is Nothing Then cmmWorkM4Res = Nothing

    End Sub

    ''' <summary>
    ''' Runs the same delete without the BaumNr condition, so every row of the key with HksSorteID 4
    ''' in that table is removed, whatever its BaumNr. Parameters follow the WHERE order IDHieb,
    ''' IDKollektiv, IDBa.
    ''' </summary>
    Public Shared Sub DeleteWorkM4StueckListenDerbEH(ByVal Key As clsGlobal.stcKeyKollektiv, ByVal strTabellenName As String)

        Dim cmmWorkM4Res As OleDb.OleDbCommand
        Dim strSQL As String

        Dim prmResIDHieb As OleDbParameter
        Dim prmResIDKollektiv As OleDbParameter
        Dim prmResIDBa As OleDbParameter

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        strSQL = strDelete_WORK & " FROM " & strTabellenName & " WHERE  (IDHieb = ? ) AND (IDKollektiv = ? ) AND (IDBa = ? ) AND  (HksSorteID = 4 );"

        cmmWorkM4Res = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        With cmmWorkM4Res

            prmResIDHieb = cmmWorkM4Res.Parameters.Add("@IDHieb", OleDbType.Integer)
            prmResIDHieb.SourceColumn = "IDHieb"
            prmResIDHieb.Value = Key.IdHieb
            prmResIDKollektiv = cmmWorkM4Res.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            prmResIDKollektiv.SourceColumn = "IDKollektiv"
            prmResIDKollektiv.Value = Key.IdKollektiv
            prmResIDBa = cmmWorkM4Res.Parameters.Add("@IDBa", OleDbType.SmallInt)
            prmResIDBa.SourceColumn = "IDBa"
            prmResIDBa.Value = Key.IdBa

            .ExecuteNonQuery()

        End With

        If Not cmmWorkM4Res Is Nothing Then cmmWorkM4Res = Nothing

    End Sub

#End Region     ' Delete M4Stück für Derbholz EH

#Region "selects M6Stueckmasse, M6ResLos und deren Rückgabewerte"

    ''' <summary>
    ''' Returns True if M6ResLos has any row for intIdHieb and shtIdBA with Kurzholz set, whatever
    ''' its IDKollektiv or IDLosNr.
    ''' </summary>
    Public Shared Function FnExistM6ResLosKurzholz(ByVal intIdHieb As Integer, ByVal shtIdBA As Int16) As Boolean
        ' Bei Kurzholz muss die Datei M6ResLos verwendet werden, damit auch dann noch, wenn aus der Losverwaltung die Stückzahl ds Loses wieder auf 0 gsetzt wurde
        Dim cmmSQL As New OleDb.OleDbCommand
        Dim strSQL As String
        Dim cmmReaderM6ResLosKH As OleDb.OleDbDataReader
        Dim ParaResLosIDHieb As New OleDb.OleDbParameter
        Dim ParaResLosIDBA As OleDb.OleDbParameter
        Dim bolReturnValue As Boolean

        Dim ParaResLosKurzholz As OleDb.OleDbParameter

        strSQL = "SELECT M6ResLos.IDHieb, M6ResLos.IDKollektiv, M6ResLos.IDLosNr, M6ResLos.IDBa, M6ResLos.BaumartName, M6ResLos.SortimentName, M6ResLos.HKSSorteID, M6ResLos.HKSSorteName, M6ResLos.KurzHolz, M6ResLos.Entrindet, M6ResLos.Mittenring, M6ResLos.Vermessen, M6ResLos.Abgelaengt, M6ResLos.Gesetzt, M6ResLos.Abgelegt, M6ResLos.SumEfmoR, M6ResLos.SumEfmmR, M6ResLos.Anzahl, M6ResLos.NbLb " &
                   "FROM M6ResLos WHERE IdHieb= ? AND IdBA = ? AND Kurzholz = ? ;"


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        With cmmSQL
            .Connection = clsGlobal.cnnDbWork
            .CommandText = strSQL
        End With

        ParaResLosIDHieb = cmmSQL.Parameters.Add("@IDHieb", OleDbType.Integer)
        ParaResLosIDHieb.SourceColumn = "IDHieb"
        ParaResLosIDHieb.Value = intIdHieb

        ParaResLosIDBA = cmmSQL.Parameters.Add("@IDBa", OleDbType.SmallInt)
        ParaResLosIDBA.SourceColumn = "IDBa"
        ParaResLosIDBA.Value = shtIdBA

        ' Kurzholz is bound as an OleDb Boolean fixed to True, so only short-wood rows count. It
        ' is the third placeholder in the WHERE clause and therefore the third parameter added.
        ParaResLosKurzholz = cmmSQL.Parameters.Add("@Kurzholz", OleDbType.Boolean)
        ParaResLosKurzholz.SourceColumn = "Kurzholz"
        ParaResLosKurzholz.Value = True

        cmmReaderM6ResLosKH = cmmSQL.ExecuteReader

        If cmmReaderM6ResLosKH.HasRows Then bolReturnValue = True

        If cmmReaderM6ResLosKH.IsClosed = False Then cmmReaderM6ResLosKH.Close()

        If Not cmmReaderM6ResLosKH Is Nothing Then cmmReaderM6ResLosKH = Nothing
        If Not cmmSQL Is Nothing Then cmmSQL = Nothing

        Return bolReturnValue

    End Function
    ''' <summary>
    ''' Checks ResBaHieb in the Hieb database for any row of intIDHieb. Only the existence of a row
    ''' counts, so a row whose EHolzVol_EfmmR is Null still yields True. It is declared without
    ''' Shared and is therefore called on a clsDB instance; bolReturnValue starts as False by the VB
    ''' Boolean default.
    ''' </summary>
    Public Function FnExistsEHolzVolumen(ByVal intIDHieb As Integer) As Boolean

        ' Feststellen, ob für den aktuellen Hieb bereits Werte in der DB vorhanden ist
        Dim cmmSQL As New OleDb.OleDbCommand
        Dim strSQL As String
        Dim cmmReaderEH As OleDb.OleDbDataReader
        Dim ParaResLosIDHieb As New OleDb.OleDbParameter
        Dim bolReturnValue As Boolean

        strSQL = "SELECT EHolzVol_EfmmR FROM ResBaHieb WHERE IdHieb= ?  ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        With cmmSQL
            .Connection = clsGlobal.cnnDbHieb
            .CommandText = strSQL
        End With

        ParaResLosIDHieb = cmmSQL.Parameters.Add("@IDHieb", OleDbType.Integer)
        ParaResLosIDHieb.SourceColumn = "IDHieb"
        ParaResLosIDHieb.Value = intIDHieb

        cmmReaderEH = cmmSQL.ExecuteReader

        ' A single matching row is enough, and the reader is closed before returning so that
        ' cnnDbHieb can run the next command.
        If cmmReaderEH.HasRows Then bolReturnValue = True

        If cmmReaderEH.IsClosed = False Then cmmReaderEH.Close()

        If Not cmmReaderEH Is Nothing Then cmmReaderEH = Nothing
        If Not ParaResLosIDHieb Is Nothing Then ParaResLosIDHieb = Nothing

        Return bolReturnValue


    End Function
    ''' <summary>
    ''' Performs the same check as FnExistM6ResLosKurzholz but on the Vermessen flag: returns True
    ''' when any M6ResLos row of intIdHieb and shtIdBA has Vermessen set.
    ''' </summary>
    Public Shared Function FnExistM6ResLosVermessen(ByVal intIdHieb As Integer, ByVal shtIdBA As Int16) As Boolean

        Dim cmmSQL As New OleDb.OleDbCommand
        Dim strSQL As String
        Dim cmmReaderM6ResLosKH As OleDb.OleDbDataReader
        Dim ParaResLosIDHieb As New OleDb.OleDbParameter
        Dim ParaResLosIDBA As OleDb.OleDbParameter
        Dim bolReturnValue As Boolean

        Dim ParaResLosVermessen As OleDb.OleDbParameter

        strSQL = "SELECT M6ResLos.IDHieb, M6ResLos.IDKollektiv, M6ResLos.IDLosNr, M6ResLos.IDBa, M6ResLos.BaumartName, M6ResLos.SortimentName, M6ResLos.HKSSorteID, M6ResLos.HKSSorteName, M6ResLos.KurzHolz, M6ResLos.Entrindet, M6ResLos.Mittenring, M6ResLos.Vermessen, M6ResLos.Abgelaengt, M6ResLos.Gesetzt, M6ResLos.Abgelegt, M6ResLos.SumEfmoR, M6ResLos.SumEfmmR, M6ResLos.Anzahl, M6ResLos.NbLb " &
                   "FROM M6ResLos WHERE IdHieb= ? AND IdBA = ? AND Vermessen = ? ;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        With cmmSQL
            .Connection = clsGlobal.cnnDbWork
            .CommandText = strSQL
        End With

        ParaResLosIDHieb = cmmSQL.Parameters.Add("@IDHieb", OleDbType.Integer)
        ParaResLosIDHieb.SourceColumn = "IDHieb"
        ParaResLosIDHieb.Value = intIdHieb

        ParaResLosIDBA = cmmSQL.Parameters.Add("@IDBa", OleDbType.SmallInt)
        ParaResLosIDBA.SourceColumn = "IDBa"
        ParaResLosIDBA.Value = shtIdBA

        ' Vermessen is bound to True as a Boolean in third position, matching its place in the
        ' WHERE clause; IDHieb and IDBa come before it.
        ParaResLosVermessen = cmmSQL.Parameters.Add("@Vermessen", OleDbType.Boolean)
        ParaResLosVermessen.SourceColumn = "Vermessen"
        ParaResLosVermessen.Value = True

        cmmReaderM6ResLosKH = cmmSQL.ExecuteReader

        ' The result depends only on whether a row exists; no column value is read, and the reader
        ' is closed right after.
        If cmmReaderM6ResLosKH.HasRows Then bolReturnValue = True

        If cmmReaderM6ResLosKH.IsClosed = False Then cmmReaderM6ResLosKH.Close()

        If Not cmmReaderM6ResLosKH Is Nothing Then cmmReaderM6ResLosKH = Nothing
        If Not cmmSQL Is Nothing Then cmmSQL = Nothing

        Return bolReturnValue

    End Function
#End Region

#End Region
End Class
