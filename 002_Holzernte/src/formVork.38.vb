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
        writestr = "Fehlerliste: BHD-Verteilung und Höhe " & vbCrLf
        Try
            Dim tbl As New DataTable
            Dim da As New OleDbDataAdapter(clsDB.FnBefehl(clsGlobal.cnnDbHieb, "SELECT IDBa, IDKollektiv, HoehenArtID, mHoehe_m, SchaetzartID, mBHD_cmmR, VerteilungsbreiteID, " &
                "(SELECT Count(*) FROM M2BHD WHERE M2BHD.IDHieb = M2BaKollInfo.IDHieb AND M2BHD.IDBa = M2BaKollInfo.IDBa " &
                "AND M2BHD.IDKollektiv = M2BaKollInfo.IDKollektiv AND M2BHD.Anzahl > 0) AS AnzBHD " &
                "FROM M2BaKollInfo WHERE IDHieb = ? ORDER BY IDBa, IDKollektiv", CInt(ucbHiebID.Value)))
            da.Fill(tbl)
            If tbl.Rows.Count = 0 Then
                writestr = writestr & "FEHLER: Keine Baumart erfasst ! " & vbCrLf
                okay = False
            End If
            For Each dr As DataRow In tbl.Rows
                Dim strKoll As String = "Baumart " & dr("IDBa").ToString & ", Kollektiv " & dr("IDKollektiv").ToString & ": "
                If IsDBNull(dr("HoehenArtID")) OrElse CInt(dr("HoehenArtID")) = 0 Then
                    writestr = writestr & "FEHLER: " & strKoll & "Keine Höhenart-Angabe " & vbCrLf
                    okay = False
                ElseIf CInt(dr("HoehenArtID")) = 3 AndAlso (IsDBNull(dr("mHoehe_m")) OrElse CSng(dr("mHoehe_m")) = 0) Then
                    writestr = writestr & "FEHLER: " & strKoll & "keine mittl. Höhe eingegeben! " & vbCrLf
                    okay = False
                End If
                If Me.Text <> "Modelldefinition" AndAlso CInt(dr("AnzBHD")) = 0 Then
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
            writestr = writestr & "FEHLER: " & ex.Message & vbCrLf
            okay = False
        End Try
        Return okay
    End Function

End Class
