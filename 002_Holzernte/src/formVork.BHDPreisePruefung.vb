Imports System.Data.OleDb

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prüft vor M2 alle Baumarten-Kollektive des Hiebes: Höhenart und mittlere Höhe, und (außer in
    ''' der Modelldefinition) eine BHD-Verteilung oder bei Schätzung nach Standardverteilung den mittleren
    ''' BHD und die Verteilungsbreite. FEHLER-Zeilen geben False.
    ''' </summary>
    Private Function proofBHD() As Boolean
        Dim okay As Boolean = True
        ' Resetting writestr here makes the list hold only this check's messages, and every
        ' problem found appends one line and clears okay, so the caller gets both the text and the
        ' result.
        writestr = "Fehlerliste: BHD-Verteilung und Höhe " & vbCrLf
        Try
            Dim tbl As New DataTable
            ' The correlated subquery counts, per species and collective, only M2BHD rows with
            ' Anzahl > 0, so a distribution made up only of zero counts gives AnzBHD 0 and counts
            ' as missing.
            Dim da As New OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, "SELECT IDBa, IDKollektiv, HoehenArtID, mHoehe_m, SchaetzartID, mBHD_cmmR, VerteilungsbreiteID, " &
                "(SELECT Count(*) FROM M2BHD WHERE M2BHD.IDHieb = M2BaKollInfo.IDHieb AND M2BHD.IDBa = M2BaKollInfo.IDBa " &
                "AND M2BHD.IDKollektiv = M2BaKollInfo.IDKollektiv AND M2BHD.Anzahl > 0) AS AnzBHD " &
                "FROM M2BaKollInfo WHERE IDHieb = ? ORDER BY IDBa, IDKollektiv", CInt(ucbHiebID.Value)))
            da.Fill(tbl)
            ' A hive with no species rows at all is itself an error, and the loop below then adds
            ' nothing.
            If tbl.Rows.Count = 0 Then
                writestr = writestr & "FEHLER: Keine Baumart erfasst ! " & vbCrLf
                okay = False
            End If
            For Each dr As DataRow In tbl.Rows
                Dim strKoll As String = "Baumart " & dr("IDBa").ToString & ", Kollektiv " & dr("IDKollektiv").ToString & ": "
                ' A null or 0 height type counts as missing, and only type 3 also needs a mean
                ' height; a null or 0 mHoehe_m then fails, while other types pass this part.
                If IsDBNull(dr("HoehenArtID")) OrElse CInt(dr("HoehenArtID")) = 0 Then
                    writestr = writestr & "FEHLER: " & strKoll & "Keine Höhenart-Angabe " & vbCrLf
                    okay = False
                ElseIf CInt(dr("HoehenArtID")) = 3 AndAlso (IsDBNull(dr("mHoehe_m")) OrElse CSng(dr("mHoehe_m")) = 0) Then
                    writestr = writestr & "FEHLER: " & strKoll & "keine mittl. Höhe eingegeben! " & vbCrLf
                    okay = False
                End If
                ' Under the caption "Modelldefinition" the diameter check is skipped entirely;
                ' otherwise a collective without counted diameters passes only when estimated from
                ' a standard distribution, e.g. SchaetzartID 2, mBHD 25 and width 0 still gives an
                ' error.
                If Me.Text <> "Modelldefinition" AndAlso CInt(dr("AnzBHD")) = 0 Then
                    ' AndAlso short-circuits, so each CInt or CSng runs only after its IsDBNull
                    ' test has passed.
                    Dim blnStandard As Boolean = Not IsDBNull(dr("SchaetzartID")) AndAlso CInt(dr("SchaetzartID")) = 2 AndAlso
                        Not IsDBNull(dr("mBHD_cmmR")) AndAlso CSng(dr("mBHD_cmmR")) > 0 AndAlso
                        Not IsDBNull(dr("VerteilungsbreiteID")) AndAlso CInt(dr("VerteilungsbreiteID")) > 0
                    If Not blnStandard Then
                        writestr = writestr & "FEHLER: " & strKoll & "Keine BHD-Verteilung ! " & vbCrLf
                        okay = False
                    End If
                End If
            Next
        Catch ex As Exception
            ' An exception appends its message after any lines already written and makes the whole
            ' check fail.
            writestr = writestr & "FEHLER: " & ex.Message & vbCrLf
            okay = False
        End Try
        Return okay
    End Function

    ''' <summary>
    ''' Schreibt die Lose eines Baumarten-Kollektivs in der Reihenfolge, in der M4 sie beim Schneiden
    ''' prüft (Priorität, dann Losnummer), nach M4LosPrioritaet; Sortiernummer ist die laufende Nummer.
    ''' </summary>
    Private Sub StartM4Prio(ByVal IDHieb As Integer, ByVal IDBa As Short, ByVal IDKollektiv As Short)
        Dim Key As clsGlobal.stcKeyKollektiv
        Key.IdHieb = IDHieb : Key.IdBa = IDBa : Key.IdKollektiv = IDKollektiv
        Dim tblLos As DataTable = Nothing
        ' tblLos starts as Nothing and is read after this call, so ReadM4Los is the one that
        ' supplies the table.
        clsDB.ReadM4Los(Key, tblLos)
        clsDB.DeleteTabelleWork("M4LosPrioritaet")
        Dim i As Integer = 0
        ' An empty filter selects every row; sorting by Prioritaet then IDLosNr breaks ties in
        ' priority by lot number, and i counts the rows in that order.
        For Each dr As DataRow In tblLos.Select("", "Prioritaet, IDLosNr")
            i += 1
            ' The running number is padded to three digits, e.g. the third row becomes "003", so
            ' ordering the text matches ordering the numbers.
            clsDB.FnBefehl(clsGlobal.cnnDbWork, "INSERT INTO M4LosPrioritaet (IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, Prioritaet, " &
                "GuetevonID, GueteBisID, LaengeMin_m, LaengeMax_m, DmMin_cm, DmMax_cm, DzMax_cm, Sortiernummer) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                IDHieb, IDBa, IDKollektiv, dr("IDLosNr"), dr("Sortiment"), dr("HKSSorteID"), dr("Prioritaet"), dr("GuetevonID"), dr("GueteBisID"),
                dr("LaengeMin_m"), dr("LaengeMax_m"), dr("DmMin_cm"), dr("DmMax_cm"), dr("DzMax_cm"), i.ToString("000")).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Prüft vor M5 die Holzpreise: ein Los ohne Preis gibt einen HINWEIS (Erlös 0), Skonto oder
    ''' Mehrwertsteuer außerhalb 0 bis 100 % einen FEHLER.
    ''' </summary>
    Private Function proofPreise() As Boolean
        Dim okay As Boolean = True
        writestr = "Fehlerliste: Holzpreise " & vbCrLf
        Try
            Dim tblLos As New DataTable, tblPreis As New DataTable
            ' IDLosNr > 0 leaves lot 0 out of the price check.
            Dim da As New OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, "SELECT IDBa, IDKollektiv, IDLosNr, Sortiment FROM M4Los WHERE IDHieb = ? AND IDLosNr > 0 ORDER BY IDBa, IDKollektiv, IDLosNr", CInt(ucbHiebID.Value)))
            da.Fill(tblLos)
            da = New OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, "SELECT IDBa, IDKollektiv, IDLosNr, Skonto_pz, MwSt_pz FROM M5Holzpreise WHERE IDHieb = ?", CInt(ucbHiebID.Value)))
            da.Fill(tblPreis)
            For Each dr As DataRow In tblLos.Rows
                Dim strLos As String = "Baumart " & dr("IDBa").ToString & ", Kollektiv " & dr("IDKollektiv").ToString & ", Los " & dr("IDLosNr").ToString & " (" & dr("Sortiment").ToString & "): "
                ' The filter is built from the numeric keys of the lot; a lot can match several
                ' price rows, and each one is checked.
                Dim drPreis() As DataRow = tblPreis.Select("IDBa = " & dr("IDBa").ToString & " AND IDKollektiv = " & dr("IDKollektiv").ToString & " AND IDLosNr = " & dr("IDLosNr").ToString)
                ' A lot without a price only adds a hint and leaves okay unchanged.
                If drPreis.Length = 0 Then writestr = writestr & "HINWEIS: " & strLos & "kein Holzpreis, Erlös 0 " & vbCrLf
                For Each p As DataRow In drPreis
                    For Each strSpalte As String In New String() {"Skonto_pz", "MwSt_pz"}
                        ' Null percentages pass, and the bounds are inclusive, so 0 and 100 are
                        ' accepted while -1 or 100.5 give an error.
                        If Not IsDBNull(p(strSpalte)) AndAlso (CSng(p(strSpalte)) < 0 Or CSng(p(strSpalte)) > 100) Then
                            writestr = writestr & "FEHLER: " & strLos & strSpalte & " < 0 oder > 100 % " & vbCrLf
                            okay = False
                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            writestr = writestr & "FEHLER: " & ex.Message & vbCrLf
            okay = False
        End Try
        Return okay
    End Function

End Class
