' Reads harvest costs, revenues and volumes through OLE DB and writes summary rows per lot, sort
' and class into ResKostenSorteKl. The query helpers use two shared connections from clsGlobal:
' the M6ResKosten cost data comes from cnnDbWork, and the ResSorterloes and ResPZZopf revenue and
' volume data from cnnDbHieb. Each function opens its connection when it finds it closed. Some
' functions close the connection after reading and others leave it open, so callers cannot assume
' its state afterwards. The two Insert subs are the writers. Each takes grouped source rows for
' one IDHieb, looks up a cost sum for every row and appends a new row when cost plus revenue is
' positive; one covers ResSorterloes sorts below 5 (or ResPZZopf when the optimisation type is 2),
' the other only sort 5.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid


Partial Public Class clsDB


#Region "Tabelle M6ResKosten (bei Bedarf um weitere Felder ergänzen)"

    ''' <summary>
    ''' Sums Kosten_EUR in M6ResKosten for one species over all lots, restricted to HksSorteID 5. An
    ''' aggregate without GROUP BY always returns one row, and with no matching rows its value is
    ''' NULL. The IsDBNull check then leaves sngResKostenSum at 0, so 0 is returned. cnnDbWork is
    ''' opened if needed and left open.
    ''' </summary>
    Public Shared Function GetM6ResKostenSumEnergieholz(ByVal shtBA As Short) As Single
        Dim strSQL As String
        Dim rdr As OleDbDataReader
        Dim cmdDB As New OleDbCommand
        Dim dbParamDB As New OleDbParameter
        Dim sngResKostenSum As Single
        Dim shtHksSorteID As Short
        shtHksSorteID = 5

        strSQL = "SELECT Sum(M6ResKosten.Kosten_EUR) AS SummevonKosten_EUR " & _
                 "FROM M6ResKosten " & _
                 "WHERE M6ResKosten.BaumartID= ? AND " & _
                       "M6ResKosten.HksSorteID= ? ;"

        ' cnnDbWork is shared, so a connection that an earlier call left open is reused as it is
        ' instead of being reopened.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If
        cmdDB.Connection = clsGlobal.cnnDbWork
        cmdDB.CommandText() = strSQL

        With cmdDB
            ' OLE DB binds the ? placeholders by position, not by these names, so the Add calls
            ' must stay in the same order as the placeholders in strSQL: BaumartID first, then
            ' HksSorteID.
            Dim BaumartID As OleDbParameter = .Parameters.Add("@BaumartID", OleDbType.SmallInt)
            BaumartID.SourceColumn = "BaumartID"
            BaumartID.Value = shtBA

            Dim HksSorteID As OleDbParameter = .Parameters.Add("@HksSorteID", OleDbType.SmallInt)
            HksSorteID.SourceColumn = "HksSorteID"
            HksSorteID.Value = shtHksSorteID
        End With

        rdr = cmdDB.ExecuteReader()

        If rdr.HasRows() Then
            rdr.Read()
            If Not rdr.IsDBNull(0) Then
                sngResKostenSum = CSng(rdr.GetValue(0))
            End If
        End If

        ' The reader is closed before returning because, while an OleDbDataReader is open, its
        ' connection cannot serve other commands, and cnnDbWork is queried again by later calls.
        If Not rdr Is Nothing Then
            If Not rdr.IsClosed Then
                rdr.Close()
            End If
            rdr = Nothing
        End If

        If Not cmdDB Is Nothing Then
            cmdDB = Nothing
        End If

        ' Rounds to two decimals, e.g. a database sum of 123.456 is returned as 123.46.
        GetM6ResKostenSumEnergieholz = Math.Round(sngResKostenSum, 2)
    End Function

    ''' <summary>
    ''' Same sum as GetM6ResKostenSumEnergieholz, narrowed to one lot by LosNrID.
    ''' InsertHiebResKostenEnergieholz calls it once for every source row, so it runs one query per
    ''' row.
    ''' </summary>
    Public Shared Function GetM6ResKostenSumEnergieholzProLos(ByVal shtBA As Short, ByVal shtIdLosNr As Short) As Single
        Dim strSQL As String
        Dim rdr As OleDbDataReader
        Dim cmdDB As New OleDbCommand
        Dim dbParamDB As New OleDbParameter
        Dim sngResKostenSum As Single
        Dim shtHksSorteID As Short
        shtHksSorteID = 5

        strSQL = "SELECT Sum(M6ResKosten.Kosten_EUR) AS SummevonKosten_EUR " & _
                 "FROM M6ResKosten " & _
                 "WHERE M6ResKosten.BaumartID= ? AND " & _
                 "M6ResKosten.LosNrID = ? AND " & _
                       "M6ResKosten.HksSorteID= ? ;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If
        cmdDB.Connection = clsGlobal.cnnDbWork
        cmdDB.CommandText() = strSQL

        With cmdDB
            Dim BaumartID As OleDbParameter = .Parameters.Add("@BaumartID", OleDbType.SmallInt)
            BaumartID.SourceColumn = "BaumartID"
            BaumartID.Value = shtBA

            ' The LosNrID parameter sits between the other two because its placeholder is second
            ' in the WHERE clause; the positional binding depends on this order.
            Dim LosNrID As OleDbParameter = .Parameters.Add("@LosNrID", OleDbType.SmallInt)
            LosNrID.SourceColumn = "LosNrID"
            LosNrID.Value = shtIdLosNr

            Dim HksSorteID As OleDbParameter = .Parameters.Add("@HksSorteID", OleDbType.SmallInt)
            HksSorteID.SourceColumn = "HksSorteID"
            HksSorteID.Value = shtHksSorteID
        End With

        rdr = cmdDB.ExecuteReader()

        If rdr.HasRows() Then
            rdr.Read()
            If Not rdr.IsDBNull(0) Then
                sngResKostenSum = CSng(rdr.GetValue(0))
            End If
        End If

        If Not rdr Is Nothing Then
            If Not rdr.IsClosed Then
                rdr.Close()
            End If
            rdr = Nothing
        End If

        If Not cmdDB Is Nothing Then
            cmdDB = Nothing
        End If

        GetM6ResKostenSumEnergieholzProLos = Math.Round(sngResKostenSum, 2)
    End Function

    ''' <summary>
    ''' Returns M6ResKosten grouped by work part, tariff, species, cost type, area and reference
    ''' unit, for rows whose SorteKlasse equals intFalse_WORK. Volumes, costs, earnings and
    ''' durations are summed and Zeitgrad_pz is averaged. Flaeche_ha and BezugWert are grouping
    ''' columns rather than sums, so rows that differ only in these values stay in separate result
    ''' rows.
    ''' </summary>
    Public Shared Function GetM6ResKosten() As DataTable
        Dim strSQL As String
        Dim tblVt As New DataTable
        Dim dbParamDB As New OleDbParameter
        Dim cmdDB As OleDbCommand
        Dim dbAdapterDB As OleDbDataAdapter = Nothing

        strSQL = "SELECT M6ResKosten.IDTeilarbeit, M6ResKosten.TeilarbeitArtID, M6ResKosten.TeilarbeitName, " & _
                 "M6ResKosten.TarifHerkunftCode, M6ResKosten.TarifID, M6ResKosten.TarifName, " & _
                 "M6ResKosten.BaumartID, M6ResKosten.BaumartName, M6ResKosten.Rotte, M6ResKosten.NbLb, " & _
                 "M6ResKosten.KostenartID, Sum(M6ResKosten.TAVolumen_EfmoR) AS SummevonVolumen_EfmoR, " & _
                 "Sum(M6ResKosten.TAVolumen_EfmmR) AS SummevonVolumen_EfmmR, M6ResKosten.Flaeche_ha, " & _
                 "M6ResKosten.BezugEinheitID, M6ResKosten.BezugName, M6ResKosten.BezugWert, " & _
                 "Sum(M6ResKosten.Kosten_EUR) AS SummevonKosten_EUR, " & _
                 "Sum(M6ResKosten.VerdienstZeit_h) AS SummevonVerdienstZeit_h, " & _
                 "Sum(M6ResKosten.Verdienst_EUR) AS SummevonVerdienst_EUR, " & _
                 "Sum(M6ResKosten.Dauer_h) AS SummevonDauer_h, " & _
                 "Avg(M6ResKosten.Zeitgrad_pz) AS MittelwertvonZeitgrad_pz " & _
                 "FROM M6ResKosten " & _
                 "WHERE (((M6ResKosten.SorteKlasse) = ? )) " & _
                 "GROUP BY M6ResKosten.IDTeilarbeit, M6ResKosten.TeilarbeitArtID, M6ResKosten.TeilarbeitName, " & _
                 "M6ResKosten.TarifHerkunftCode, M6ResKosten.TarifID, M6ResKosten.TarifName, " & _
                 "M6ResKosten.BaumartID, M6ResKosten.BaumartName, M6ResKosten.Rotte, M6ResKosten.NbLb, " & _
                 "M6ResKosten.KostenartID, M6ResKosten.Flaeche_ha, M6ResKosten.BezugEinheitID, " & _
                 "M6ResKosten.BezugName, M6ResKosten.BezugWert;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbWork)

        With cmdDB
            Dim SorteKlasse As OleDbParameter = .Parameters.Add("@SorteKlasse", OleDbType.SmallInt)
            SorteKlasse.SourceColumn = "SorteKlasse"
            SorteKlasse.Value = intFalse_WORK
        End With

        dbAdapterDB = New OleDbDataAdapter(cmdDB)
        ' The table is filled only when the connection reports Open; otherwise an empty DataTable
        ' is returned. After Fill, this function closes cnnDbWork, unlike the two sum functions
        ' above.
        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then
            tblVt = New DataTable
            dbAdapterDB.Fill(tblVt)
            clsGlobal.cnnDbWork.Close()
        End If

        If Not dbAdapterDB Is Nothing Then
            dbAdapterDB = Nothing
        End If

        GetM6ResKosten = tblVt
    End Function

#End Region

#Region "Funktion Abrufen der relevanten Werte aus der Tabelle ResPZZopf"

    ''' <summary>
    ''' Returns ResPZZopf sums per Hieb, Kollektiv, species, lot, grade and sort for one IDHieb. The
    ''' brutto revenue is computed per row as netto plus VAT minus discount, both given in percent,
    ''' and then summed. For example, Netto 1000, MwSt_pz 10 and Skonto_pz 2 give 1000 + 100 - 20 =
    ''' 1080. The result has HKSGueteID but no HKSKlasseID column.
    ''' </summary>
    Public Shared Function GetM6ResPzZopfByLos(ByVal intHiebID As Integer) As DataTable
        Dim strSQL As String
        Dim tblVt As New DataTable
        Dim dbParamDB As New OleDbParameter
        Dim cmdDB As OleDbCommand
        Dim dbAdapterDB As OleDbDataAdapter = Nothing

        strSQL = "SELECT ResPZZopf.IDHieb, ResPZZopf.IDKollektiv, ResPZZopf.IDBa, " & _
                 " ResPZZopf.IDLosNr, ResPZZopf.HKSGueteID, ResPZZopf.HKSSorteID, " & _
                 "Sum(ResPZZopf.Anzahl) AS SummevonAnzahl, " & _
                 "Sum(ResPZZopf.Vol_EfmoR) AS SummevonVol_EfmoR, " & _
                 "Sum(ResPZZopf.Vol_EfmmR) AS SummevonVol_EfmmR, " & _
                 "Sum((ResPZZopf.NettoErloes) + (ResPZZopf.NettoErloes * ResPZZopf.MwSt_pz/100 ) - (ResPZZopf.NettoErloes * ResPZZopf.Skonto_pz/100 ) ) AS SummevonBruttoErloes, " & _
                 "Sum(ResPZZopf.NettoErloes) AS SummevonNettoErloes " & _
                 "FROM ResPZZopf " & _
                 "GROUP BY ResPZZopf.IDHieb, ResPZZopf.IDKollektiv, ResPZZopf.IDBa, " & _
                 "ResPZZopf.IDLosNr, ResPZZopf.HKSGueteID, ResPZZopf.HKSSorteID " & _
                 "HAVING (ResPZZopf.IDHieb) = ? ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        With cmdDB
            ' HAVING filters on IDHieb, which is a grouping column, so only groups of this Hieb
            ' are returned, the same rows a WHERE clause would give.
            Dim IDHieb As OleDbParameter = .Parameters.Add("@IDHieb", OleDbType.Integer)
            IDHieb.SourceColumn = "IDHieb"
            IDHieb.Value = intHiebID
        End With

        dbAdapterDB = New OleDbDataAdapter(cmdDB)
        ' cnnDbHieb is left open after Fill here.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tblVt = New DataTable
            dbAdapterDB.Fill(tblVt)
        End If

        If Not dbAdapterDB Is Nothing Then
            dbAdapterDB = Nothing
        End If

        GetM6ResPzZopfByLos = tblVt
    End Function

#End Region

#Region "Funktion Abrufen der relevanten Werte aus der Tabelle ResSorterloes"

    ''' <summary>
    ''' Returns ResSorterloes sums per species, Kollektiv, lot, class and sort for one IDHieb,
    ''' limited to HKSSorteID below 5. GetM6ResSorterloesByEnergieholz reads the rows with sort
    ''' exactly 5, so the two results share no rows. BruttoErloes is summed as stored rather than
    ''' computed from netto as in the ResPZZopf query.
    ''' </summary>
    Public Shared Function GetM6ResSorterloesByLosKlasse(ByVal intHiebID As Integer) As DataTable
        Dim strSQL As String
        Dim shtHKSSorteID As Short
        Dim tblVt As New DataTable
        Dim dbParamDB As New OleDbParameter
        Dim cmdDB As OleDbCommand
        Dim dbAdapterDB As OleDbDataAdapter = Nothing
        shtHKSSorteID = 5

        strSQL = "SELECT ResSorterloes.IDBa, ResSorterloes.IDKollektiv, " & _
           "ResSorterloes.IDLosNr, ResSorterloes.HKSKlasseID, ResSorterloes.HKSSorteID, " & _
           "Sum(ResSorterloes.Anzahl) AS SummevonAnzahl, " & _
           "Sum(ResSorterloes.Vol_EfmoR) AS SummevonVol_EfmoR, " & _
           "Sum(ResSorterloes.Vol_EfmmR) AS SummevonVol_EfmmR, " & _
           "Sum(ResSorterloes.NettoErloes) AS SummevonNettoErloes, " & _
           "Sum(ResSorterloes.BruttoErloes) AS SummevonBruttoErloes " & _
           "FROM ResSorterloes " & _
           "WHERE (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.HKSSorteID) < ? )) " & _
           "GROUP BY ResSorterloes.IDBa, ResSorterloes.IDLosNr, ResSorterloes.IDKollektiv, " & _
           "ResSorterloes.HKSKlasseID, ResSorterloes.HKSSorteID;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        With cmdDB
            ' IDHieb is added before HKSSorteID to match the placeholder order in the WHERE
            ' clause.
            Dim IDHieb As OleDbParameter = .Parameters.Add("@IDHieb", OleDbType.Integer)
            IDHieb.SourceColumn = "IDHieb"
            IDHieb.Value = intHiebID

            Dim HKSSorteID As OleDbParameter = .Parameters.Add("@HKSSorteID", OleDbType.SmallInt)
            HKSSorteID.SourceColumn = "HKSSorteID"
            HKSSorteID.Value = shtHKSSorteID
        End With

        dbAdapterDB = New OleDbDataAdapter(cmdDB)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tblVt = New DataTable
            dbAdapterDB.Fill(tblVt)
        End If

        If Not dbAdapterDB Is Nothing Then
            dbAdapterDB = Nothing
        End If

        GetM6ResSorterloesByLosKlasse = tblVt
    End Function

#End Region

#Region "Funktion Abrufen der relevanten Werte aus der Tabelle ResSorterloes zur Ermittlung des Total Gesamtderb"

    ''' <summary>
    ''' Returns the total Vol_EfmoR per Hieb, species and Kollektiv for one IDHieb, over all sorts
    ''' and lots, because no sort filter is applied. Rows are ordered by the grouping keys.
    ''' cnnDbHieb stays open afterwards.
    ''' </summary>
    Public Shared Function GetGesamtderbholz(ByVal intHiebID As Integer) As DataTable

        Dim strSQL As String
        Dim tblVt As New DataTable
        Dim dbParamDB As New OleDbParameter
        Dim cmdDB As OleDbCommand
        Dim dbAdapterDB As OleDbDataAdapter = Nothing

        strSQL = "SELECT IDHieb, IDBa, IDKollektiv, " & _
                  "Sum(ResSorterloes.Vol_EfmoR) AS VolGesamtderbholz_EfmoR " & _
                  "FROM ResSorterloes " & _
                  "GROUP BY IDHieb, IDBa, IDKollektiv " & _
                  "HAVING ((IDHieb= ? )) " & _
                  "ORDER BY IDHieb, IDBa, IDKollektiv;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        With cmdDB
            Dim IDHieb As OleDbParameter = .Parameters.Add("@IDHieb", OleDbType.Integer)
            IDHieb.SourceColumn = "IDHieb"
            IDHieb.Value = intHiebID
        End With

        dbAdapterDB = New OleDbDataAdapter(cmdDB)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tblVt = New DataTable
            dbAdapterDB.Fill(tblVt)
        End If

        GetGesamtderbholz = tblVt

    End Function

#End Region

#Region "Funktion Abrufen der relevanten Werte des totalen EFM-Volumens der Lose zur Ermittlung der EFM-Kosten pro Los bzw. Prozent Anteile Erntelos"

    ''' <summary>
    ''' Same volume sum as GetGesamtderbholz but also split by IDLosNr, so the rows of one species
    ''' and Kollektiv add up to that function's total. For example, lots with 30 and 10 EfmoR
    ''' correspond to a total of 40. Unlike GetGesamtderbholz, it closes cnnDbHieb after Fill.
    ''' </summary>
    Public Shared Function GetLosVolumenEfmoR(ByVal intHiebID As Integer) As DataTable
        Dim strSQL As String
        Dim tblVt As New DataTable
        Dim dbParamDB As New OleDbParameter
        Dim cmdDB As OleDbCommand
        Dim dbAdapterDB As OleDbDataAdapter = Nothing

        strSQL = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, " & _
                 "Sum(Vol_EfmoR) AS SummevonVol_EfmoR " & _
                 "FROM ResSorterloes " & _
                 "GROUP BY IDHieb, IDBa, IDKollektiv, IDLosNr " & _
                 "HAVING ((IDHieb= ? )) " & _
                 "ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        With cmdDB
            Dim IDHieb As OleDbParameter = .Parameters.Add("@IDHieb", OleDbType.Integer)
            IDHieb.SourceColumn = "IDHieb"
            IDHieb.Value = intHiebID
        End With

        dbAdapterDB = New OleDbDataAdapter(cmdDB)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tblVt = New DataTable
            dbAdapterDB.Fill(tblVt)
            clsGlobal.cnnDbHieb.Close()
        End If
        Return tblVt
    End Function

#End Region

#Region "Funktion Abrufen der relevanten Werte aus der Tabelle ResSorterloes für Energieholz"

    ''' <summary>
    ''' Returns ResSorterloes sums for one IDHieb, limited to HKSSorteID 5, per species, Kollektiv,
    ''' lot and sort. It reads Vol_SrmmR instead of Vol_EfmoR and does not group by HKSKlasseID, so
    ''' its rows have no class column.
    ''' </summary>
    Public Shared Function GetM6ResSorterloesByEnergieholz(ByVal intHiebID As Integer) As DataTable
        Dim strSQL As String
        Dim shtHKSSorteID As Short
        Dim tblVt As New DataTable
        Dim dbParamDB As New OleDbParameter
        Dim cmdDB As OleDbCommand
        Dim dbAdapterDB As OleDbDataAdapter = Nothing
        Dim intCount As Integer
        shtHKSSorteID = 5

        strSQL = "SELECT ResSorterloes.IDBa, ResSorterloes.IDKollektiv, " & _
             "ResSorterloes.HKSSorteID, ResSorterloes.IDLosNr, " & _
             "Sum(ResSorterloes.Anzahl) AS SummevonAnzahl, " & _
             "Sum(ResSorterloes.Vol_SrmmR) AS SummevonVol_SrmmR, " & _
             "Sum(ResSorterloes.Vol_EfmmR) AS SummevonVol_EfmmR, " & _
             "Sum(ResSorterloes.NettoErloes) AS SummevonNettoErloes, " & _
             "Sum(ResSorterloes.BruttoErloes) AS SummevonBruttoErloes " & _
             "FROM ResSorterloes " & _
             "WHERE (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.HKSSorteID) = ? )) " & _
             "GROUP BY ResSorterloes.IDBa, ResSorterloes.IDKollektiv, " & _
             "ResSorterloes.IDLosNr, ResSorterloes.HKSSorteID;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)

        With cmdDB
            Dim IDHieb As OleDbParameter = .Parameters.Add("@IDHieb", OleDbType.Integer)
            IDHieb.SourceColumn = "IDHieb"
            IDHieb.Value = intHiebID

            Dim HKSSorteID As OleDbParameter = .Parameters.Add("@HKSSorteID", OleDbType.SmallInt)
            HKSSorteID.SourceColumn = "HKSSorteID"
            HKSSorteID.Value = shtHKSSorteID
        End With

        dbAdapterDB = New OleDbDataAdapter(cmdDB)

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tblVt = New DataTable
            dbAdapterDB.Fill(tblVt)
        End If

        GetM6ResSorterloesByEnergieholz = tblVt
    End Function

#End Region

#Region "Funktion Eingabe der Totale aller Haubarterträge, Erntekosten und Anteile Energieholz für die Einnahmen und Ausgabenrechnung pro Los und Baumart im frühen Durchforstungsbetrieb"

    ''' <summary>
    ''' Appends ResKostenSorteKl rows for one IDHieb, reading from ResPZZopf when the optimisation
    ''' type is 2 and otherwise from the ResSorterloes rows below sort 5. For each source row it
    ''' fetches a cost sum from ReadM6ResKostenSum and adds a row only when cost plus rounded brutto
    ''' revenue is above 0. New rows are collected in a DataSet and written in one Update after the
    ''' loop.
    ''' </summary>
    Public Shared Sub InsertHiebResKostenSorteKl(ByVal intHiebID As Integer)
        Dim strSQL As String
        Dim tblVt As New DataTable
        Dim row As DataRow
        Dim intWert, intBruttoErloes, sngResKostenSum, sngResErlösEnergieholz As Single
        Dim shtOptArt, shtResKostenSum, shtBa, shtHksSorteID, shtHksGueteID, shtLosNrID As Short
        Dim shtHksKlasse As Short
        Dim cmdDB As OleDbCommand
        Dim daDB As OleDbDataAdapter
        Dim dstDB As DataSet
        Dim i As Integer
        Dim hstLos As New Hashtable

        ' Only the value 2 is tested. It chooses the source query and, with it, whether the source
        ' rows carry an HKSKlasseID column.
        shtOptArt = GetOptimierungsArt(intHiebID)

        If shtOptArt = 2 Then
            tblVt = GetM6ResPzZopfByLos(intHiebID)
        Else
            tblVt = GetM6ResSorterloesByLosKlasse(intHiebID)
        End If


        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        ' The whole table is loaded so the adapter has its schema and the command builder can
        ' derive an INSERT. Rows loaded by Fill stay Unchanged, so Update sends only the rows
        ' added below. Existing rows are never removed, so each call appends.
        strSQL = "SELECT ResKostenSorteKl.IDHieb, " & _
                 "ResKostenSorteKl.IDBa, " & _
                 "ResKostenSorteKl.IDKollektiv, " & _
                 "ResKostenSorteKl.IDLosNr, " & _
                 "ResKostenSorteKl.HKSKlasseID, " & _
                 "ResKostenSorteKl.Anzahl, " & _
                 "ResKostenSorteKl.Vol_EfmoR, " & _
                 "ResKostenSorteKl.Vol_EfmmR, " & _
                 "ResKostenSorteKl.Vol_SrmmR, " & _
                 "ResKostenSorteKl.GesErloes, " & _
                 "ResKostenSorteKl.GesKosten, " & _
                 "ResKostenSorteKl.EfmErloes, " & _
                 "ResKostenSorteKl.EfmKosten, " & _
                 "ResKostenSorteKl.HKSSorteID, " & _
                 "ResKostenSorteKl.Datenstand " & _
                 "FROM ResKostenSorteKl;"

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        daDB = New OleDbDataAdapter(cmdDB)
        dstDB = New DataSet
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            dstDB.Clear()

            daDB.Fill(dstDB, "ResKostenSorteKl")
            ' The builder supplies the adapter's insert command when Update runs, so it has to
            ' exist before daDB.Update is called.
            Dim dbCommand As New OleDbCommandBuilder(daDB)

            ' shtBa, shtHksSorteID, shtLosNrID and shtHksKlasse are declared
            ' outside the loop. A null field therefore leaves the value from the previous row in
            ' place, and on the first row the value is 0.
            For i = 0 To tblVt.Rows.Count - 1
                row = tblVt.Rows(i)

                If Not IsDBNull(row("IDBa")) Then
                    shtBa = CShort(row("IDBa"))
                End If


                If Not IsDBNull(row("HKSSorteID")) Then
                    shtHksSorteID = CShort(row("HKSSorteID"))
                End If


                If Not IsDBNull(row("IDLosNr")) Then
                    shtLosNrID = CShort(row("IDLosNr"))
                End If

                ' The ResPZZopf result has no HKSKlasseID column, and reading it there would
                ' throw. In that path shtHksKlasse stays 0 for the whole loop and is passed to
                ' ReadM6ResKostenSum as 0.
                If shtOptArt <> 2 Then
                    If Not IsDBNull(row("HKSKlasseID")) Then
                        shtHksKlasse = CShort(row("HKSKlasseID"))
                    End If
                End If

                ' Brutto revenue is rounded to one decimal before it is stored and compared, e.g.
                ' 1234.56 becomes 1234.6. Unlike the key fields, it is reset to 0 on a NULL sum,
                ' so it never carries over from an earlier row.
                If Not IsDBNull(row("SummevonBruttoErloes")) Then
                    intBruttoErloes = Math.Round(CSng(row("SummevonBruttoErloes")), 1)
                Else
                    intBruttoErloes = 0
                End If

                ' The lookup uses the key values as they stand after the null checks above, which
                ' may include carried-over values.
                sngResKostenSum = ReadM6ResKostenSum(shtOptArt, shtBa, shtHksSorteID, shtLosNrID, shtHksKlasse)

                ' A row is kept only when the two values together exceed 0. For example, cost 0
                ' with revenue 0 is skipped, while cost 0 with revenue 50 is written.
                If sngResKostenSum + intBruttoErloes > 0 Then

                    ' NewRow uses the schema filled above. Columns not set below stay DBNull and
                    ' are inserted as NULL, e.g. the volumes of sort-4 rows.
                    Dim replv As DataRow = dstDB.Tables("ResKostenSorteKl").NewRow()

                    replv("IDHieb") = intHiebID
                    ' DataRow column lookup ignores case when no two columns differ only by case,
                    ' so "IdBa" reaches the IDBa column.
                    If Not IsDBNull(row("IdBa")) Then
                        replv("IdBa") = row("IdBa")
                    End If

                    If Not IsDBNull(row("IDKollektiv")) Then
                        replv("IdKollektiv") = row("IDKollektiv")
                    End If

                    If Not IsDBNull(row("IDLosNr")) Then
                        replv("IdLosNr") = row("IDLosNr")
                    End If

                    If Not IsDBNull(row("HKSSorteID")) Then
                        replv("HKSSorteID") = row("HKSSorteID")
                    End If

                    If shtOptArt <> 2 Then ' bei PZ Zopf geht es immer um reine Ernteschnittsortierung
                        If Not IsDBNull(row("HKSKlasseID")) Then
                            replv("HKSKlasseID") = row("HKSKlasseID")
                        End If
                    Else
                        replv("HKSKlasseID") = 0
                    End If

                    ' GesErloes is written for every added row, even when it is 0, while GesKosten
                    ' depends on the check below.
                    replv("GesErloes") = intBruttoErloes

                    ' The costs of sort 4 are summed over all lots of the species, so they are
                    ' written only to its first sort-4 row, while the species is not yet in
                    ' hstLos. The species is added further down, after this check.
                    If sngResKostenSum > 0 And Not (shtHksSorteID = 4 And hstLos.ContainsKey(shtBa) = True) Then
                        replv("GesKosten") = sngResKostenSum
                    End If


                    ' Sort-4 rows receive only keys, revenue and possibly cost; count, volumes and
                    ' per-Efm figures are written only for the other sorts. hstLos is keyed by
                    ' species, not by lot, so one cost entry serves all lots of a species.
                    If shtHksSorteID = 4 Then
                        If hstLos.ContainsKey(shtBa) = False Then
                            hstLos.Add(shtBa, shtBa)
                        End If
                    Else

                        If Not IsDBNull(row("SummevonAnzahl")) Then
                            replv("Anzahl") = row("SummevonAnzahl")
                        End If

                        If Not IsDBNull(row("SummevonVol_EfmoR")) Then
                            intWert = CSng(row("SummevonVol_EfmoR"))
                            replv("Vol_EfmoR") = intWert

                            ' Per-Efm figures divide by the unrounded Vol_EfmoR and are skipped at
                            ' 0, which keeps infinite or NaN values out of the table. For example,
                            ' revenue 1234.6 and cost 800 over 20 Efm give EfmErloes 61.73 and
                            ' EfmKosten 40.
                            If intWert > 0 Then
                                replv("EfmErloes") = Math.Round(intBruttoErloes / intWert, 2)
                                replv("EfmKosten") = Math.Round(sngResKostenSum / intWert, 2)
                            End If

                        End If

                        If Not IsDBNull(row("SummevonVol_EfmmR")) Then
                            replv("Vol_EfmmR") = Math.Round(CSng(row("SummevonVol_EfmmR")), 2)
                        End If

                    End If
                    ' Datenstand stores the current date as a long date string, so its text
                    ' follows the current culture.
                    replv("Datenstand") = Now().ToLongDateString

                    dstDB.Tables("ResKostenSorteKl").Rows.Add(replv)

                End If

            Next

            ' All rows built in the loop reach the database only here. cnnDbHieb stays open
            ' afterwards.
            daDB.Update(dstDB, "ResKostenSorteKl")
            If Not dbCommand Is Nothing Then
                dbCommand = Nothing
            End If
            If Not daDB Is Nothing Then
                daDB = Nothing
            End If
            If Not dstDB Is Nothing Then
                dstDB = Nothing
            End If

        End If

    End Sub

#End Region

#Region "Funktion Eingabe der Totale aller Haubarterträge, Erntekosten und Anteile Energieholz für die Einnahmen und Ausgabenrechnung pro Los und Baumart im frühen Durchforstungsbetrieb"

    ''' <summary>
    ''' Appends ResKostenSorteKl rows for the sort-5 rows of one IDHieb. Cost comes per species and
    ''' lot from GetM6ResKostenSumEnergieholzProLos on cnnDbWork. Revenue is the summed NettoErloes,
    ''' not BruttoErloes, rounded to a whole number. HKSKlasseID is always 0, and the per-unit
    ''' figures are based on Vol_SrmmR.
    ''' </summary>
    Public Shared Sub InsertHiebResKostenEnergieholz(ByVal intHiebID As Integer)
        Dim tblVt As New DataTable
        Dim strSQL As String
        Dim row As DataRow
        Dim intBruttoErloes, sngResKostenSum, sngResErlösEnergieholz As Single
        Dim shtOptArt, shtResKostenSum, shtHksSorteID, shtBa, shtLosNrID As Short
        Dim cmdDB As OleDbCommand
        Dim daDB As OleDbDataAdapter
        Dim dstDB As DataSet
        Dim i As Integer
        Dim hstLos As New Hashtable


        tblVt = GetM6ResSorterloesByEnergieholz(intHiebID)


        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        strSQL = "SELECT ResKostenSorteKl.IDHieb, " & _
                 "ResKostenSorteKl.IDBa, " & _
                 "ResKostenSorteKl.IDKollektiv, " & _
                 "ResKostenSorteKl.IDLosNr, " & _
                 "ResKostenSorteKl.HKSKlasseID, " & _
                 "ResKostenSorteKl.Anzahl, " & _
                 "ResKostenSorteKl.Vol_EfmoR, " & _
                 "ResKostenSorteKl.Vol_EfmmR, " & _
                 "ResKostenSorteKl.Vol_SrmmR, " & _
                 "ResKostenSorteKl.GesErloes, " & _
                 "ResKostenSorteKl.GesKosten, " & _
                 "ResKostenSorteKl.EfmErloes, " & _
                 "ResKostenSorteKl.EfmKosten, " & _
                 "ResKostenSorteKl.HKSSorteID, " & _
                 "ResKostenSorteKl.Datenstand " & _
                 "FROM ResKostenSorteKl;"

        cmdDB = New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        daDB = New OleDbDataAdapter(cmdDB)
        dstDB = New DataSet

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            dstDB.Clear()

            daDB.Fill(dstDB, "ResKostenSorteKl")
            Dim dbCommand As New OleDbCommandBuilder(daDB)

            For i = 0 To tblVt.Rows.Count - 1
                row = tblVt.Rows(i)

                ' shtBa, shtHksSorteID and shtLosNrID are declared outside the loop, so a NULL
                ' field keeps the previous row's value; on the first row the value is 0.
                If Not IsDBNull(row("IDBa")) Then
                    shtBa = CShort(row("IDBa"))
                End If


                If Not IsDBNull(row("HKSSorteID")) Then
                    shtHksSorteID = CShort(row("HKSSorteID"))
                End If

                ' Math.Round without digits rounds halves to even, e.g. 12.5 becomes 12. On a NULL
                ' sum the variable is not reset, so it keeps the previous row's revenue.
                If Not IsDBNull(row("SummevonNettoErloes")) Then
                    sngResErlösEnergieholz = Math.Round(CSng(row("SummevonNettoErloes")))
                End If

                If Not IsDBNull(row("IDLosNr")) Then
                    shtLosNrID = CShort(row("IDLosNr"))
                End If

                ' Runs one cost query on cnnDbWork for each source row, using the species and lot
                ' held after the null checks.
                sngResKostenSum = GetM6ResKostenSumEnergieholzProLos(shtBa, shtLosNrID)

                If sngResKostenSum + sngResErlösEnergieholz > 0 Then

                    Dim replv As DataRow = dstDB.Tables("ResKostenSorteKl").NewRow()

                    replv("IDHieb") = intHiebID
                    If Not IsDBNull(row("IdBa")) Then
                        replv("IdBa") = row("IdBa")
                    End If
                    If Not IsDBNull(row("IDKollektiv")) Then
                        replv("IdKollektiv") = row("IDKollektiv")
                    End If


                    If Not IsDBNull(row("HKSSorteID")) Then
                        replv("HKSSorteID") = row("HKSSorteID")
                    End If

                    If Not IsDBNull(row("IDLosNr")) Then
                        replv("IdLosNr") = row("IDLosNr")
                    End If
                    replv("HKSKlasseID") = 0

                    ' GesKosten is written for every added row, even when it is 0. The class
                    ' writer instead leaves it NULL when the cost is 0.
                    replv("GesKosten") = sngResKostenSum
                    replv("GesErloes") = sngResErlösEnergieholz


                    If Not IsDBNull(row("SummevonAnzahl")) Then
                        replv("Anzahl") = row("SummevonAnzahl")
                    End If

                    If Not IsDBNull(row("SummevonVol_SrmmR")) Then
                        Dim EnergieholzW As Single = CSng(row("SummevonVol_SrmmR"))

                        replv("Vol_SrmmR") = EnergieholzW


                        ' The per-unit figures divide by Vol_SrmmR, yet they are stored in the
                        ' EfmErloes and EfmKosten columns. For example, revenue 600 and cost 450
                        ' over 30 SrmmR give 20 and 15; a volume of 0 skips both.
                        If EnergieholzW > 0 Then
                            replv("EfmErloes") = Math.Round(sngResErlösEnergieholz / EnergieholzW, 2)
                            replv("EfmKosten") = Math.Round(sngResKostenSum / EnergieholzW, 2)
                        End If
                    End If

                    If Not IsDBNull(row("SummevonVol_EfmmR")) Then
                        replv("Vol_EfmmR") = Math.Round(CSng(row("SummevonVol_EfmmR")), 2)
                    End If

                    replv("Datenstand") = Now().ToLongDateString

                    dstDB.Tables("ResKostenSorteKl").Rows.Add(replv)

                End If
            Next

            ' The added rows are inserted here in one Update. cnnDbHieb stays open afterwards.
            daDB.Update(dstDB, "ResKostenSorteKl")
            If Not dbCommand Is Nothing Then
                dbCommand = Nothing
            End If
            If Not daDB Is Nothing Then
                daDB = Nothing
            End If
            If Not dstDB Is Nothing Then
                dstDB = Nothing
            End If

        End If


    End Sub

#End Region


End Class
