''' <summary>
''' Modul M5 (Holzpreise): bewertet die Sortenergebnisse (ResSorterloes) mit den Preisen der Lose
''' (M5Holzpreise: Durchschnittspreis oder Preis je Handelsklasse aus M5KLPreise, Zu-/Abschläge aus
''' M5ZuAbschlag, Skonto und Mehrwertsteuer) und schreibt die Erlöse in ResSorterloes, ResBaKollHieb
''' und ResBaHieb.
''' </summary>
Module modM5

    Public Function StartM5(ByVal IDHieb As Integer) As String
        Dim arlBaKoll As New ArrayList
        Try
            clsDB.ReadM2BaKollInfo(IDHieb, arlBaKoll)
            ' Each ResSorterloes row of the cut is priced on its own, and the UPDATE below finds
            ' it again by the same five keys (IDBa, IDKollektiv, IDLosNr, GueteID, HKSKlasseID)
            ' read here.
            Dim tblSorten As DataTable = FnTabelle("SELECT IDBa, IDKollektiv, IDLosNr, GueteID, HKSKlasseID, Vol_EfmoR FROM ResSorterloes WHERE IDHieb = ?", IDHieb)
            ' An empty string returned at the end means success; any other return is the error
            ' text for the caller.
            If tblSorten.Rows.Count = 0 Then Return "FEHLER M5: Keine Sortenergebnisse im Hieb " & IDHieb.ToString & ", Lose neu berechnen !"
            Dim tblPreis As DataTable = FnTabelle("SELECT IDBa, IDKollektiv, IDLosNr, IDGuete, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, EinheitMengeID FROM M5Holzpreise WHERE IDHieb = ?", IDHieb)
            Dim tblKlPreis As DataTable = FnTabelle("SELECT IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID, Preis FROM M5KLPreise WHERE IDHieb = ?", IDHieb)
            Dim tblZuAb As DataTable = FnTabelle("SELECT IDBa, IDKollektiv, IDLosNr, IDGuete, Abschlag FROM M5ZuAbschlag WHERE IDHieb = ?", IDHieb)

            ' Runs before the loop, so rows that find no price row (the Continue For below) keep
            ' whatever this call leaves in place.
            clsDB.InsertResZeroErloese(IDHieb, "ResSorterloes")
            Dim strSQL As String = "UPDATE ResSorterloes SET PreisBetrag = ?, NettoErloes = ?, Skonto = ?, MwSt_Euro = ?, BruttoErloes = ?, Abschlagpz = ?, EinheitMengeID = ? " &
                "WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ? AND GueteID = ? AND HKSKlasseID = ?"
            For Each dr As DataRow In tblSorten.Rows
                ' A DataTable.Select filter assembled from the row's numeric keys, then reused on
                ' the price, class-price and surcharge tables.
                Dim strLos As String = "IDBa = " & dr("IDBa").ToString & " AND IDKollektiv = " & dr("IDKollektiv").ToString & " AND IDLosNr = " & dr("IDLosNr").ToString
                Dim strGuete As String = " AND IDGuete = " & FnWert(dr("GueteID")).ToString
                ' Preiszeile der Güte, sonst die erste des Loses
                Dim drPreis() As DataRow = tblPreis.Select(strLos & strGuete)
                ' If the lot has no price row for this quality, the lot's rows are sorted by
                ' IDGuete and the first (lowest ID) is taken.
                If drPreis.Length = 0 Then drPreis = tblPreis.Select(strLos, "IDGuete")
                If drPreis.Length = 0 Then Continue For
                Dim p As DataRow = drPreis(0)
                ' Class prices and surcharges are then read for the quality of the chosen price
                ' row, which need not be the sorted row's own quality.
                Dim strPreisGuete As String = " AND IDGuete = " & p("IDGuete").ToString

                Dim sngPreis As Single = 0
                ' A null FlagDPreis counts as false, so the class price is used; with no matching
                ' class row the price stays 0.
                If Not IsDBNull(p("FlagDPreis")) AndAlso CBool(p("FlagDPreis")) Then
                    sngPreis = FnWert(p("Dpreis"))
                Else
                    Dim drKl() As DataRow = tblKlPreis.Select(strLos & strPreisGuete & " AND HKSKlID = " & FnWert(dr("HKSKlasseID")).ToString)
                    If drKl.Length > 0 Then sngPreis = FnWert(drKl(0)("Preis"))
                End If
                Dim sngAbschlag As Single = 0
                ' All matching surcharge rows are added, e.g. 5 and 3 give 8 percent.
                For Each z As DataRow In tblZuAb.Select(strLos & strPreisGuete)
                    sngAbschlag += FnWert(z("Abschlag"))
                Next

                ' Example: price 80, 10 Efm, 5 % Abschlag give 80 * 10 * 0.95 = 760 net; 2 %
                ' Skonto is 15.2; 19 % MwSt on 744.8 is 141.512; gross 886.312.
                Dim sngNetto As Single = sngPreis * FnWert(dr("Vol_EfmoR")) * (1 - sngAbschlag / 100)
                Dim sngSkonto As Single = sngNetto * FnWert(p("Skonto_pz")) / 100
                Dim sngMwSt As Single = (sngNetto - sngSkonto) * FnWert(p("MwSt_pz")) / 100
                ' OleDb binds the ? parameters by position, so the argument order must match the
                ' SET list and then the WHERE list. CShort rounds the summed percentage for
                ' storage, but the amounts above use the unrounded value.
                clsDB.FnBefehl(clsGlobal.cnnDbHieb, strSQL, sngPreis, sngNetto, sngSkonto, sngMwSt, sngNetto - sngSkonto + sngMwSt, CShort(sngAbschlag),
                               CShort(FnWert(p("EinheitMengeID"))), IDHieb, dr("IDBa"), dr("IDKollektiv"), dr("IDLosNr"), dr("GueteID"), dr("HKSKlasseID")).ExecuteNonQuery()
            Next

            ' After all rows are priced, the totals are written per species and collective from
            ' the list read at the start, then for the whole cut; 5 is passed as the module
            ' number.
            For Each BaKoll As clsGlobal.stcBaKollektiv In arlBaKoll
                Dim Key As clsGlobal.stcKeyKollektiv
                Key.IdHieb = IDHieb : Key.IdBa = BaKoll.Ba : Key.IdKollektiv = BaKoll.Kollektiv
                clsDB.InsertEditResBaKollHieb(5, Key, BaKoll)
            Next
            clsDB.InsertEditResBaHieb(5, IDHieb)
            Return String.Empty
        Catch ex As Exception
            ' Any failure, including one partway through the updates, is logged and returned as
            ' text instead of being thrown.
            clsGlobal.FehlerAusgabe(ex, False)
            Return "FEHLER M5: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Runs a query with a single ? parameter bound to the cut ID and returns all of its rows in a
    ''' new DataTable.
    ''' </summary>
    Private Function FnTabelle(ByVal strSQL As String, ByVal IDHieb As Integer) As DataTable
        Dim tbl As New DataTable
        Dim da As New OleDb.OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, strSQL, IDHieb))
        da.Fill(tbl)
        Return tbl
    End Function

End Module
