' Copies lot definitions into the work database's M4Los table and writes per-lot results into
' M5ResLos, all through the shared connection clsGlobal.cnnDbWork. Each method follows the same
' pattern: open the connection if it is closed, fill a DataSet with the whole target table, attach
' an OleDbCommandBuilder, append one new row per source row, and send the added rows as inserts
' with a single adapter Update. InsertM5ResLos derives one result row per lot and grade
' combination from the M4Sortenstueck pieces. InsertM5ResLosII then reads M5ResLos back and adds a
' combined row for every lot that already has more than one row, so it finds nothing to combine
' until result rows exist.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Math
Partial Public Class clsDB

#Region "InsertIn workM4LosTable"
    ''' <summary>
    ''' Appends every row of tblWorkM4Los to M4Los as a new record; with an empty table the loop
    ''' does nothing and Update sends no inserts.
    ''' </summary>
    Public Shared Sub InsertWorkM4Los(ByVal tblWorkM4Los As DataTable)

        ' Only a Closed connection is opened here; in any other state that is not Open, the check
        ' further down skips the whole insert.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If
        Dim drM4Los As DataRow

        Dim strSQL As String
        Dim i As Integer


        ' The column list is both what Fill loads and what the command builder turns into the
        ' INSERT statement, so a column copied below must also appear here.
        strSQL = "" _
            & "SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, " _
            & "M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, " _
            & "M4Los.Baumfallende, M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, " _
            & "M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, M4Los.LaengeRund_m, M4Los.BHDMin_cm, M4Los.BHDMax_cm, " _
            & "M4Los.DmDzmRind, M4Los.DmMin_cm, M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, " _
            & "M4Los.Vermessen, M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, " _
            & "M4Los.IDSortiment " _
            & "FROM M4Los;"
        Dim cmdDb As New OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim daDb As New OleDbDataAdapter(cmdDb)

        Dim dstWork As New DataSet
        Dim drWork As DataRow

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then
            dstWork.Clear()

            ' Filling the whole table gives the DataSet table its columns, so NewRow has every
            ' column the loop sets; the loaded rows stay unchanged, and Update therefore skips
            ' them.
            daDb.Fill(dstWork, "M4Los")
            ' The connection is closed right after the read; the adapter's Update reopens a closed
            ' connection itself and closes it again afterwards.
            clsGlobal.cnnDbWork.Close()

            ' The builder is never used by name, but it must exist before Update, because it
            ' supplies the insert command from the SELECT above.
            Dim cmdDbToes As New OleDbCommandBuilder(daDb)

            For i = 0 To tblWorkM4Los.Rows.Count - 1
                drM4Los = tblWorkM4Los.Rows(i)

                drWork = dstWork.Tables("M4Los").NewRow
                ' IDHieb is copied without a null check; every other column is copied only when it
                ' holds a value and otherwise stays unset in the new row.
                drWork("IDHieb") = drM4Los("IDHieb")

                If Not IsDBNull(drM4Los("IDBa")) Then
                    drWork("IDBa") = drM4Los("IDBa")
                End If

                If Not IsDBNull(drM4Los("IDKollektiv")) Then
                    drWork("IDKollektiv") = drM4Los("IDKollektiv")
                End If

                ' Column lookups by name in a DataRow ignore case when there is no exact match, so
                ' IdLosNr and IDLosNr address the same column here.
                If Not IsDBNull(drM4Los("IdLosNr")) Then
                    drWork("IdLosNr") = drM4Los("IDLosNr")
                End If
                If Not IsDBNull(drM4Los("Sortiment")) Then
                    drWork("Sortiment") = drM4Los("Sortiment")
                End If

                If Not IsDBNull(drM4Los("HKSSorteID")) Then
                    drWork("HKSSorteID") = drM4Los("HKSSorteID")
                End If

                If Not IsDBNull(drM4Los("GuetevonID")) Then
                    drWork("GuetevonID") = drM4Los("GuetevonID")
                End If

                If Not IsDBNull(drM4Los("GuetebisID")) Then
                    drWork("GuetebisID") = drM4Los("GuetebisID")
                End If

                ' NaechstAbschnittGute is kept only when both grades are present and it is greater
                ' than GuetevonID: with GuetevonID 2 and NaechstAbschnittGute 3 it is copied, with
                ' 3 and 3 it stays unset.
                If Not IsDBNull(drM4Los("GuetevonID")) And Not IsDBNull(drM4Los("NaechstAbschnittGute")) Then
                    If CShort(drM4Los("GuetevonID")) < CShort(drM4Los("NaechstAbschnittGute")) Then
                        drWork("NaechstAbschnittGute") = drM4Los("NaechstAbschnittGute")
                    End If
                End If

                If Not IsDBNull(drM4Los("Prioritaet")) Then
                    drWork("Prioritaet") = drM4Los("Prioritaet")
                End If

                If Not IsDBNull(drM4Los("LaengeMin_m")) Then
                    drWork("LaengeMin_m") = drM4Los("LaengeMin_m")
                End If

                If Not IsDBNull(drM4Los("LaengeMax_m")) Then
                    drWork("LaengeMax_m") = drM4Los("LaengeMax_m")
                End If


                If Not IsDBNull(drM4Los("LaengeRund_m")) Then
                    drWork("LaengeRund_m") = drM4Los("LaengeRund_m")
                End If

                If Not IsDBNull(drM4Los("ZugabeWert")) Then
                    drWork("ZugabeWert") = drM4Los("ZugabeWert")
                End If

                If Not IsDBNull(drM4Los("ZugabeMin_cm")) Then
                    drWork("ZugabeMin_cm") = drM4Los("ZugabeMin_cm")
                End If

                If Not IsDBNull(drM4Los("ZugabeEinheit")) Then
                    drWork("ZugabeEinheit") = drM4Los("ZugabeEinheit")
                End If

                If Not IsDBNull(drM4Los("Entrindet")) Then
                    drWork("Entrindet") = drM4Los("Entrindet")
                End If

                If Not IsDBNull(drM4Los("Mittenring")) Then
                    drWork("Mittenring") = drM4Los("Mittenring")
                End If

                If Not IsDBNull(drM4Los("Vermessen")) Then
                    drWork("Vermessen") = drM4Los("Vermessen")
                End If

                If Not IsDBNull(drM4Los("Abgelaengt")) Then
                    drWork("Abgelaengt") = drM4Los("Abgelaengt")
                End If

                If Not IsDBNull(drM4Los("Gesetzt")) Then
                    drWork("Gesetzt") = drM4Los("Gesetzt")
                End If


                If Not IsDBNull(drM4Los("Abgelegt")) Then
                    drWork("Abgelegt") = drM4Los("Abgelegt")
                End If

                If Not IsDBNull(drM4Los("Klammerstamm")) Then
                    drWork("Klammerstamm") = drM4Los("Klammerstamm")
                End If

                If Not IsDBNull(drM4Los("Baumfallende")) Then
                    drWork("Baumfallende") = drM4Los("Baumfallende")
                End If

                If Not IsDBNull(drM4Los("KranBaum")) Then
                    drWork("KranBaum") = drM4Los("KranBaum")
                End If
                If Not IsDBNull(drM4Los("KranWipfel")) Then
                    drWork("KranWipfel") = drM4Los("KranWipfel")
                End If

                If Not IsDBNull(drM4Los("ZugBezGrID")) Then drWork("ZugBezGrID") = drM4Los("ZugBezGrID")
                If Not IsDBNull(drM4Los("BHDMin_cm")) Then drWork("BHDMin_cm") = drM4Los("BHDMin_cm")
                If Not IsDBNull(drM4Los("BHDMax_cm")) Then drWork("BHDMax_cm") = drM4Los("BHDMax_cm")
                If Not IsDBNull(drM4Los("DmDzmRind")) Then drWork("DmDzmRind") = drM4Los("DmDzmRind")
                If Not IsDBNull(drM4Los("DmMin_cm")) Then drWork("DmMin_cm") = drM4Los("DmMin_cm")
                If Not IsDBNull(drM4Los("DmMax_cm")) Then drWork("DmMax_cm") = drM4Los("DmMax_cm")
                If Not IsDBNull(drM4Los("DzMin_cm")) Then drWork("DzMin_cm") = drM4Los("DzMin_cm")
                If Not IsDBNull(drM4Los("DzMax_cm")) Then drWork("DzMax_cm") = drM4Los("DzMax_cm")
                If Not IsDBNull(drM4Los("EinheitMengeID")) Then drWork("EinheitMengeID") = drM4Los("EinheitMengeID")
                If Not IsDBNull(drM4Los("MengeMin")) Then drWork("MengeMin") = drM4Los("MengeMin")
                If Not IsDBNull(drM4Los("MengeMax")) Then drWork("MengeMax") = drM4Los("MengeMax")
                If Not IsDBNull(drM4Los("IDSortiment")) Then drWork("IDSortiment") = drM4Los("IDSortiment")

                ' Adding the row marks it as Added, which is what makes Update issue an insert for
                ' it.
                dstWork.Tables("M4Los").Rows.Add(drWork)
            Next
            ' A single Update call sends one insert per added row, in the order the rows were
            ' added.
            daDb.Update(dstWork, "M4Los")
        End If
        daDb = Nothing
        cmdDb = Nothing
        dstWork = Nothing
    End Sub
#End Region


    ''' <summary>
    ''' Adds a combined M5ResLos row for each lot of hieb intHiebID that already appears in more
    ''' than one M5ResLos row, summing counts and volumes over those rows.
    ''' </summary>
    Public Shared Sub InsertM5ResLosII(ByVal intHiebID As Integer)

        Dim tblSelect As DataTable = Nothing
        Dim drSelect As DataRow

        Dim strSQL As String
        Dim i As Integer

        '---- lesen der Losinformationen
        strSQL = "SELECT IDHieb, IDKollektiv, IDBa, BaumartName, IDLosNr, COUNT(IDLosNr) AS AnzahlLos," _
            & " SortimentName, " _
            & " SUM(mDm_cmoR * Anzahl) AS SUMmDm_cmoRmalAnzahl, " _
            & " SUM(mLaenge_m * Anzahl) AS SUMmLaenge_mmalAnzahl, " _
            & " SUM(Anzahl) AS SUMAnzahl, SUM(Vol_EfmmR) AS SUMVol_EfmmR, SUM(Vol_EfmoR) AS SUMVol_EfmoR, HKSSorteID, HKSSorteName " _
            & " FROM M5ResLos GROUP BY IDHieb, IDKollektiv, IDBa, BaumartName, SortimentName, IDLosNr, HKSSorteID, HKSSorteName " _
            & "HAVING (COUNT(IDLosNr) > 1) AND (IDHieb = ? );"

        ' The grouped rows land in tblSelect, which the loop below walks; intHiebID fills the ?
        ' parameter of the HAVING clause. Because GueteID is not in the GROUP BY, the rows of one
        ' lot that differ only in grade fall into one group, and COUNT > 1 keeps only lots that
        ' have several such rows.
        ReadM5ResLos(strSQL, intHiebID, tblSelect)


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        strSQL = "" _
            & "SELECT M5ResLos.IDHieb, M5ResLos.IDBa, M5ResLos.BaumartName, M5ResLos.IDKollektiv, M5ResLos.IDLosNr, M5ResLos.SortimentName, M5ResLos.GueteID, " _
            & "M5ResLos.GueteName, M5ResLos.HKSSorteID, M5ResLos.HKSSorteName, M5ResLos.Vol_EfmoR, M5ResLos.Vol_EfmmR, M5ResLos.mLaenge_m, " _
            & "M5ResLos.mDm_cmoR, M5ResLos.Anzahl " _
            & "FROM M5ResLos;"

        Dim cmdDb As New OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim daSelect As New OleDbDataAdapter(cmdDb)

        Dim dstWork As New DataSet
        Dim drWork As DataRow
        Dim intAnzahl As Integer

        ' The current M5ResLos table is loaded only for its columns and the command builder; the
        ' rows already in it are left as they are.
        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then
            dstWork.Clear()

            daSelect.Fill(dstWork, "M5ResLos")

            Dim cmdDbToes As New OleDbCommandBuilder(daSelect)

            For i = 0 To tblSelect.Rows.Count - 1
                drSelect = tblSelect.Rows(i)

                drWork = dstWork.Tables("M5ResLos").NewRow
                drWork("IDHieb") = drSelect("IDHieb")

                If Not IsDBNull(drSelect("IDBa")) Then
                    drWork("IDBa") = drSelect("IDBa")
                End If

                If Not IsDBNull(drSelect("BaumartName")) Then
                    drWork("BaumartName") = drSelect("BaumartName")
                End If

                If Not IsDBNull(drSelect("IDKollektiv")) Then
                    drWork("IDKollektiv") = drSelect("IDKollektiv")
                End If

                If Not IsDBNull(drSelect("IdLosNr")) Then
                    drWork("IDLosNr") = drSelect("IdLosNr")
                End If

                If Not IsDBNull(drSelect("SortimentName")) Then
                    drWork("SortimentName") = drSelect("SortimentName")
                End If

                ' The combined row spans several grades, so it takes GueteID -1 in place of a
                ' single grade, with the name that FnGetGueteName returns for -1.
                drWork("GueteID") = -1
                drWork("GueteName") = FnGetGueteName(-1)

                If Not IsDBNull(drSelect("HKSSorteID")) Then
                    drWork("HKSSorteID") = drSelect("HKSSorteID")
                End If

                If Not IsDBNull(drSelect("HksSorteName")) Then
                    drWork("HKSSorteName") = drSelect("HksSorteName")
                End If

                ' A null SUMAnzahl counts as zero pieces.
                intAnzahl = 0
                If Not IsDBNull(drSelect("SUMAnzahl")) Then
                    intAnzahl = drSelect("SUMAnzahl")
                End If
                drWork("Anzahl") = intAnzahl

                ' The zero guard prevents division by zero; when the count is zero, the means and
                ' volumes stay unset.
                If intAnzahl > 0 Then

                    '---- Mittelwert pro Stück:
                    If Not IsDBNull(drSelect("SUMmLaenge_mmalAnzahl")) Then
                        ' The group stores SUM(mLaenge_m * Anzahl), so dividing by SUM(Anzahl)
                        ' gives a piece-weighted mean: rows of 10 pieces at 4 m and 30 pieces at 5
                        ' m give (40 + 150) / 40 = 4.75 m.
                        drWork("mLaenge_m") = CSng(drSelect("SUMmLaenge_mmalAnzahl")) / CSng(drSelect("SUMAnzahl"))
                    End If

                    If Not IsDBNull(drSelect("SUMmDm_cmoRmalAnzahl")) Then
                        ' The mean diameter without bark is weighted by piece count in the same
                        ' way as the length above.
                        drWork("mDm_cmoR") = CSng(drSelect("SUMmDm_cmoRmalAnzahl")) / CSng(drSelect("SUMAnzahl"))
                    End If

                    If Not IsDBNull(drSelect("SUMVol_EfmmR")) Then
                        ' The volumes are taken as plain group sums with no division, because each
                        ' M5ResLos row already holds the total volume of its pieces.
                        drWork("Vol_EfmmR") = drSelect("SUMVol_EfmmR")
                    End If

                    If Not IsDBNull(drSelect("SUMVol_EfmoR")) Then
                        drWork("Vol_EfmoR") = drSelect("SUMVol_EfmoR")
                    End If

                End If
                dstWork.Tables("M5ResLos").Rows.Add(drWork)

            Next
            ' Update inserts the combined rows over the connection opened above, which is left in
            ' whatever state the adapter leaves it.
            daSelect.Update(dstWork, "M5ResLos")
        End If

        tblSelect = Nothing
        daSelect = Nothing
        cmdDb = Nothing
        dstWork = Nothing

    End Sub

    ''' <summary>
    ''' Builds one M5ResLos row per lot of hieb intHiebID from the M4Los definitions and their
    ''' M4Sortenstueck pieces, with piece count, total volumes and mean length and diameter.
    ''' </summary>
    Public Shared Sub InsertM5ResLos(ByVal intHiebID As Integer)

        Dim tblSelect As DataTable = Nothing
        Dim drSelect As DataRow
        Dim strSQL As String
        Dim i As Integer, intAnzahl As Integer

        ' Each piece record is weighted by AnzahlStueck * BaumNrAnzahl: a record with 2 pieces and
        ' BaumNrAnzahl 3 adds 6 to Anzahl, and with Laenge 4 it adds 24 to SumLaenge. The grouping
        ' includes GuetevonID, Sortiment and HKSSorteID, and the ORDER BY sets the order in which
        ' the rows are inserted.
        strSQL = "" _
            & "SELECT M4Los.IDHieb, M4Los.IDKollektiv, M4Los.IDBa, M4Los.IDLosNr, M4Los.GuetevonID, M4Los.Sortiment, M4Los.HKSSorteID, " _
            & " SUM(M4Sortenstueck.Vol_EfmmR * M4Sortenstueck.AnzahlStueck * M4Sortenstueck.BaumNrAnzahl) AS SumVol_mR, " _
            & " SUM(M4Sortenstueck.Vol_EfmoR * M4Sortenstueck.AnzahlStueck * M4Sortenstueck.BaumNrAnzahl) AS SumVol_oR, " _
            & " SUM(M4Sortenstueck.Laenge * M4Sortenstueck.AnzahlStueck * M4Sortenstueck.BaumNrAnzahl) AS SumLaenge, " _
            & " SUM(M4Sortenstueck.DmoR * M4Sortenstueck.AnzahlStueck * M4Sortenstueck.BaumNrAnzahl) AS SumDmoR, " _
            & " SUM(M4Sortenstueck.AnzahlStueck * M4Sortenstueck.BaumNrAnzahl) AS Anzahl" _
            & " FROM (M4Los LEFT OUTER JOIN " _
            & " M4Sortenstueck ON M4Los.IDBa = M4Sortenstueck.IDBa AND M4Los.IDHieb = M4Sortenstueck.IDHieb AND " _
            & " M4Los.IDKollektiv = M4Sortenstueck.IDKollektiv AND M4Los.IDLosNr = M4Sortenstueck.LosNr)" _
            & " GROUP BY M4Los.IDHieb, M4Los.IDKollektiv, M4Los.IDBa, M4Los.IDLosNr, M4Los.GuetevonID, M4Los.Sortiment, M4Los.HKSSorteID" _
            & " HAVING (M4Los.IDHieb = ? )" _
            & " ORDER BY M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr;"

        ' The LEFT OUTER JOIN keeps lots that have no matching piece records. Their sums are null,
        ' so they still get a result row with Anzahl 0 and null means and volumes. A piece counts
        ' toward its lot whatever its Guete, so a lot over several grades counts all its pieces.
        ReadM4SortenStueck(strSQL, intHiebID, tblSelect)

        ' Both connections are opened if closed, but only cnnDbWork serves the read and the insert
        ' below.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        strSQL = "" _
            & "SELECT M5ResLos.IDHieb, M5ResLos.IDBa, M5ResLos.BaumartName, M5ResLos.IDKollektiv, M5ResLos.IDLosNr, M5ResLos.SortimentName, M5ResLos.GueteID, " _
            & "M5ResLos.GueteName, M5ResLos.HKSSorteID, M5ResLos.HKSSorteName, M5ResLos.Vol_EfmoR, M5ResLos.Vol_EfmmR, M5ResLos.mLaenge_m, " _
            & "M5ResLos.mDm_cmoR, M5ResLos.Anzahl " _
            & "FROM M5ResLos;"

        Dim cmdDb As New OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim daSelect As New OleDbDataAdapter(cmdDb)

        Dim dstWork As New DataSet
        Dim drWork As DataRow

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then
            dstWork.Clear()

            daSelect.Fill(dstWork, "M5ResLos")

            Dim cmdDbToes As New OleDbCommandBuilder(daSelect)

            ' tblSelect is read as it comes back from ReadM4SortenStueck; each of its rows becomes
            ' exactly one new M5ResLos row.
            For i = 0 To tblSelect.Rows.Count - 1
                drSelect = tblSelect.Rows(i)

                drWork = dstWork.Tables("M5ResLos").NewRow
                drWork("IDHieb") = drSelect("IDHieb")

                If Not IsDBNull(drSelect("IDBa")) Then
                    drWork("IDBa") = drSelect("IDBa")
                    ' The tree species name is looked up from IDBa in the language held by
                    ' strSprache, so it is set only when IDBa is present.
                    drWork("BaumartName") = FnGetBaumartName(drSelect("IDBa"), strSprache)
                End If

                If Not IsDBNull(drSelect("IDKollektiv")) Then
                    drWork("IDKollektiv") = drSelect("IDKollektiv")
                End If

                If Not IsDBNull(drSelect("IdLosNr")) Then
                    drWork("IDLosNr") = drSelect("IdLosNr")
                End If

                If Not IsDBNull(drSelect("Sortiment")) Then
                    ' The Sortiment column of M4Los feeds SortimentName in the result table.
                    drWork("SortimentName") = drSelect("Sortiment")
                End If

                If Not IsDBNull(drSelect("GuetevonID")) Then
                    ' The lot's lower grade bound GuetevonID becomes the row's GueteID, and its
                    ' name comes from FnGetGueteName.
                    drWork("GueteID") = drSelect("GuetevonID")
                    drWork("GueteName") = FnGetGueteName(drSelect("GuetevonID"))
                End If

                If Not IsDBNull(drSelect("HKSSorteID")) Then
                    drWork("HKSSorteID") = drSelect("HKSSorteID")
                    ' The HKS sort name is likewise looked up from its ID, and set only when that
                    ' ID is present.
                    drWork("HKSSorteName") = FnGetHksSorteName(drSelect("HKSSorteID"))
                End If

                ' Lots without pieces come back with a null Anzahl, which is stored as 0.
                intAnzahl = 0
                If Not IsDBNull(drSelect("Anzahl")) Then
                    intAnzahl = drSelect("Anzahl")
                End If
                drWork("Anzahl") = intAnzahl

                If intAnzahl > 0 Then
                    '---- Mittelwert pro Stück:
                    If Not IsDBNull(drSelect("SUMLaenge")) Then
                        ' The SUMLaenge lookup matches the SumLaenge alias because the name lookup
                        ' ignores case. Dividing the weighted sum by the weighted count gives the
                        ' mean piece length: SumLaenge 24 over Anzahl 6 gives 4.
                        drWork("mLaenge_m") = CSng(drSelect("SUMLaenge")) / CSng(drSelect("Anzahl"))
                    End If

                    If Not IsDBNull(drSelect("SumDmoR")) Then
                        ' The mean diameter without bark is derived the same way, from the
                        ' weighted diameter sum over the same count.
                        drWork("mDm_cmoR") = CSng(drSelect("SumDmoR")) / CSng(drSelect("Anzahl"))
                    End If

                    If Not IsDBNull(drSelect("SumVol_mR")) Then
                        ' The query already multiplied the volumes by the piece weights, so they
                        ' are stored as lot totals with no further division.
                        drWork("Vol_EfmmR") = drSelect("SumVol_mR")
                    End If

                    If Not IsDBNull(drSelect("SumVol_oR")) Then
                        drWork("Vol_EfmoR") = drSelect("SumVol_oR")
                    End If
                End If

                dstWork.Tables("M5ResLos").Rows.Add(drWork)

            Next
            ' A single Update inserts all the new lot rows through the builder's generated insert
            ' command.
            daSelect.Update(dstWork, "M5ResLos")
        End If

        daSelect = Nothing
        cmdDb = Nothing
        dstWork = Nothing

    End Sub

End Class
