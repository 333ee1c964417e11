' Validation and bookkeeping for the lot (Los) part of formVork, sharing the form fields writestr,
' strsql, sqlCommand, reader, DBConnection1/DBConnection2, dsvork and daWZused. proofLossingle
' checks the lot's entry controls and builds a German message list in writestr. Lines starting
' with FEHLER make it return False, while HINWEIS lines are only notices. delwzused and setwzused
' keep the WZUsed flag in Vor4Sortimente in step with the M4Los rows of the hieb selected in
' ucbHiebID. delwzused clears the flag where only one lot references a Sortiment, and setwzused
' sets it for every Sortiment the hieb's lots use.
Option Strict Off
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports libHESchaft.Lib_Funktionen
Imports libHESchaft.Lib_DataFuncs
Imports libHESchaft.Lib_FuncCheck
Imports libHESchaft.Lib_global
Imports libHESchaft.Lib_IROM
Imports System.Data.OleDb
Imports System.Text.RegularExpressions  'zur Prüfung der E-Mail-Adresse
Imports System.Windows.Forms

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only if no FEHLER check fires; writestr is reset at the start, so each call
    ''' holds only that call's messages, and any exception shows its message and yields False with
    ''' the messages collected so far.
    ''' </summary>
    Private Function proofLossingle() As Boolean
        Dim retcode As Boolean = True
        writestr = "Fehlerliste: Los - Speicherung" & vbCrLf & vbCrLf
        Dim untdm_cm As Integer

        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' Only the first row is read, so untdm_cm becomes the smallest positive vonDM_cm; with
            ' no rows it stays 0, and the STH mid-diameter notice below can then only fire for
            ' negative input.
            strsql = "SELECT IDHKSKL, vonDM_cm  FROM Def1KlasseHKS WHERE vonDM_cm  > 0 ORDER By vonDM_cm "

            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                untdm_cm = reader.GetValue(1)
            End If
            reader.Close()

            ' Sort value 1 checks the three STH quality boxes (von, bis, next) in dependency
            ' order: a later value without the earlier one is an error, and Bis below Von (e.g.
            ' von 3, bis 2) is an error while equal values pass.
            If CInt(ucbHKSSort.Value) = 1 Then
                If IsNothing(ucbgutvSTH.Value) Then
                    If IsNothing(ucbgutbSTH.Value) Then
                        If IsNothing(ucbgutnSTH.Value) Then
                            writestr = writestr & "FEHLER: Sie haben keine Güte-Eingabe gemacht! " & vbCrLf
                            retcode = False
                        Else
                            writestr = writestr & "FEHLER: Einen nächste Güte Wert ohne Güte-Von und " & vbCrLf &
                                "Güte-Bis Wert kann es nicht geben!" & vbCrLf
                            retcode = False
                        End If
                    Else
                        writestr = writestr & "FEHLER: Einen Güte-Bis Wert ohne Güte-Von Wert kann es nicht geben!" & vbCrLf
                        retcode = False
                    End If
                ElseIf IsNothing(ucbgutbSTH.Value) Then
                    If IsNothing(ucbgutnSTH.Value) Then
                    Else
                        writestr = writestr & "FEHLER: Einen nächste Güte Wert ohne Güte-Bis Wert kann es nicht geben!" & vbCrLf
                        retcode = False
                    End If
                ElseIf CInt(ucbgutbSTH.Value) < (CInt(ucbgutvSTH.Value)) Then
                    writestr = writestr & "FEHLER: Der Güte-Bis Wert ist kleiner dem Güte-Von Wert!" & vbCrLf
                    retcode = False
                ElseIf Not IsNothing(ucbgutnSTH.Value) And CInt(ucbgutnSTH.Value) <> 0 _
                    AndAlso CInt(ucbgutnSTH.Value) <= (CInt(ucbgutbSTH.Value)) Then
                    writestr = writestr & "FEHLER: Der nächste-Güte Wert ist gleich oder kleiner dem Güte-bis Wert!" & vbCrLf
                    retcode = False
                End If
            Else
                ' Any other sort value checks the IL quality pair; here Bis equal to Von is
                ' already an error (von 2, bis 2 fails), and Bis 0 or empty skips the range check.
                If IsNothing(ucbgutvIL.Value) Then
                    If IsNothing(ucbgutbIL.Value) Then
                        writestr = writestr & "FEHLER: Güte fehlt! " & vbCrLf
                        retcode = False
                    Else
                        writestr = writestr & "FEHLER: Einen Güte-Bis Wert ohne Güte-Von Wert kann es nicht geben! " & vbCrLf
                        retcode = False
                    End If
                ElseIf Not (IsNothing(ucbgutbIL.Value) Or CInt(ucbgutbIL.Value) = 0) _
                    AndAlso CInt(ucbgutbIL.Value) <= (CInt(ucbgutvIL.Value)) Then
                    writestr = writestr & "FEHLER: Der Güte-Bis Wert ist gleich oder kleiner dem Güte-Von Wert! " & vbCrLf
                    retcode = False
                End If
            End If

            ' Prüfung Länge Min < Max
            If CSng(ucbeLMax.Value) > 0 And CSng(ucbeLMin.Value) <= 0 Then
                writestr = writestr & "FEHLER: Länge-Minimum <= 0 " & vbCrLf
                retcode = False
            End If
            ' The 18 m notice does not change the return value.
            If CSng(ucbeLMin.Value) > 18 Then
                writestr = writestr & "HINWEIS: Länge-Minimum > 18 m " & vbCrLf
            End If
            ' Prüfung Länge Min < Max
            If (CSng(ucbeLMax.Value) > 0 And CSng(ucbeLMax.Value) < (CSng(ucbeLMin.Value))) Then
                writestr = writestr & "FEHLER: Länge (Minimum/Maximum) " & vbCrLf
                retcode = False
            End If

            ' Prüfung Durchmesser Fuss Min < Max
            If (CInt(ucbeFussmax.Value) > 0 And CInt(ucbeFussmin.Value) > (CInt(ucbeFussmax.Value))) Then
                writestr = writestr & "FEHLER: Fussdurchmesser Maximum < Minimum" & vbCrLf
                retcode = False
            End If

            ' Prüfung Durchmesser Mitte Min < Max
            If (CInt(ucbeMittmax.Value) > 0 And CInt(ucbeMittmin.Value) > (CInt(ucbeMittmax.Value))) Then
                writestr = writestr & "FEHLER: Mittendurchmesser Maximum < Minimum" & vbCrLf
                retcode = False
            End If

            ' Prüfung Durchmesser Min < Max
            If (CInt(ucbeZopfmax.Value) > 0 And CInt(ucbeZopfmin.Value) > (CInt(ucbeZopfmax.Value))) Then
                writestr = writestr & "FEHLER: Zopfdurchmesser Maximum < Minimum" & vbCrLf
                retcode = False
            End If

            ' Prüfung Durchmesser Min < Max
            If (CInt(ucbeFussmin.Value) > 0 And CInt(ucbeMittmin.Value) > (CInt(ucbeFussmin.Value))) Then
                writestr = writestr & "HINWEIS: Mittendurchmesser Minimum > Fuss-Durchmesser Minimum" & vbCrLf
            End If

            ' Prüfung Durchmesser Min < Max
            If (CInt(ucbeFussmax.Value) > 0 And CInt(ucbeMittmax.Value) > (CInt(ucbeFussmax.Value))) Then
                writestr = writestr & "HINWEIS: Mittendurchmesser Maximum > Fuss-Durchmesser Maximum" & vbCrLf
            End If

            ' Prüfung Durchmesser Min < Max
            If (CInt(ucbeMittmin.Value) > 0 And CInt(ucbeZopfmin.Value) > (CInt(ucbeMittmin.Value))) Then
                writestr = writestr & "HINWEIS: Zopfdurchmesser Minimum > Mitten-Durchmesser Minimum" & vbCrLf
            End If

            ' Prüfung Durchmesser Min < Max
            If (CInt(ucbeMittmax.Value) > 0 And CInt(ucbeZopfmax.Value) > (CInt(ucbeMittmax.Value))) Then
                writestr = writestr & "HINWEIS: Zopfdurchmesser Maximum > Mitten-Durchmesser Maximum" & vbCrLf
            End If

            ' Uses untdm_cm from the class table query, e.g. vonDM_cm 20 and a mid minimum of 15
            ' gives the notice, but only for sort value 1.
            If (CInt(ucbHKSSort.Value) = 1 And CInt(ucbeMittmin.Value) < untdm_cm) Then
                writestr = writestr & "HINWEIS: Mindest-Mittendurchmesser für STH < " & untdm_cm & vbCrLf
            End If

            ' The label text "2" together with a ticked cbent is rejected.
            If lblNbLb.Text = "2" And cbent.Checked = True Then
                writestr = writestr & "FEHLER: Entrindung für Laubholz" & vbCrLf
                retcode = False
            End If

            ' Prüfung IL-Angabe 
            If CInt(ucbHKSSort.Value) = 2 And cbK.Checked = False And cbW.Checked = False And cbB.Checked = False Then
                writestr = writestr & "FEHLER: Keine IL-Angabe B/K/W" & vbCrLf
                retcode = False
            End If
            ' IL-Kombinationen prüfen
            If cbB.Checked = True And cbK.Checked = True Then
                writestr = writestr & "FEHLER: IL-B und IL-K zusammen nicht möglich" & vbCrLf
                retcode = False
            End If
            ' IL-Kombinationen prüfen
            If cbB.Checked = True And cbK.Checked = False And CSng(ucbeLMin.Value) < 3 Then
                writestr = writestr & "HINWEIS: IL-B Länge-Minimum < 3 m" & vbCrLf
            End If
            ' IL-Kombinationen prüfen
            If (cbK.Checked = True Or cbW.Checked = True) And CSng(ucbeLMax.Value) <= 0 Then
                writestr = writestr & "HINWEIS: IL-K/W Länge-Maximum <= 0" & vbCrLf
            End If

            ' Any positive volume bound needs a unit in ucbEHBegr; DBNull is caught explicitly,
            ' and an empty value converts to 0 and falls into the second branch.
            If CSng(ucbeVolmin.Value) > 0 Or CSng(ucbeVolmax.Value) > 0 Then
                ' Prüfung ob Angabe EHBgr
                If IsDBNull(ucbEHBegr.Value) Then
                    writestr = writestr & "FEHLER: Fehlende Mengeneinheit für Volumenbegrenzung" & vbCrLf
                    retcode = False
                ElseIf CInt(ucbEHBegr.Value) <= 0 Then
                    writestr = writestr & "FEHLER: Fehlende Mengeneinheit für Volumenbegrenzung" & vbCrLf
                    retcode = False
                End If
            End If

            ' Prüfung Volumen Min < Max
            If (CSng(ucbeVolmax.Value) > 0 And CSng(ucbeVolmin.Value) > CSng(ucbeVolmax.Value)) Then
                writestr = writestr & "FEHLER: Minimum > Maximum bei Volumen" & vbCrLf
                retcode = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            retcode = False
        End Try

        proofLossingle = retcode

    End Function

    ''' <summary>
    ''' Walks the lots of the current hieb and, for each Sortiment that appears in exactly one M4Los
    ''' row, writes intFalse into WZUsed; returns False after any exception, closing the reader if
    ''' it is still open.
    ''' </summary>
    Private Function delwzused() As Boolean
        Try
            Dim retcode As Boolean = True
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' DBConnection2 carries the per-Sortiment query and update, so they run while the
            ' reader on DBConnection1 is still open.
            If DBConnection2.State = ConnectionState.Closed Then
                DBConnection2.Open()
            End If
            strsql = "SELECT IDSortiment, IDHieb FROM M4Los  WHERE(IDHieb = ?) "

            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                While reader.Read()
                    If reader.GetValue(0) IsNot DBNull.Value Then
                        ' The wzused table is emptied and the previous adapter disposed before
                        ' each refill, so the row count reflects only the current Sortiment.
                        If dsvork.Tables.Contains("wzused") Then
                            dsvork.Tables("wzused").Clear()
                            daWZused.Dispose()
                        End If
                        strsql = "SELECT IDSortiment, IDHieb FROM M4Los  WHERE(IDSortiment = ?) "
                        daWZused = New OleDbDataAdapter(strsql, DBConnection2)
                        daWZused.SelectCommand.Parameters.AddWithValue("@IDSortiment", reader.GetValue(0))
                        daWZused.Fill(dsvork, "wzused")
                        ' One row means this lot is the only user of the Sortiment; with two or
                        ' more rows the flag is left as it is.
                        If dsvork.Tables("wzused").Rows.Count = 1 Then
                            strsql = " UPDATE Vor4Sortimente SET Vor4Sortimente.WZUsed = " & intFalse & " WHERE (IDSortiment =  ?)"
                            sqlCommand = New OleDbCommand(strsql, DBConnection2)
                            sqlCommand.Parameters.AddWithValue("@IDSortiment", reader.GetValue(0))
                            sqlCommand.ExecuteNonQuery()
                        End If
                    End If
                End While
            End If
            reader.Close()
            Return retcode

        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Sets WZUsed for every Sortiment referenced by a lot of the current hieb, in one statement
    ''' whose form depends on strDBTyp.
    ''' </summary>
    Private Sub setwzused()
        Try
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' The Access form updates through a join and writes intTrue; other database types use
            ' an IN subquery and write the literal 1.
            If strDBTyp = "Access" Then
                strsql = " UPDATE Vor4Sortimente INNER JOIN M4Los ON Vor4Sortimente.IDSortiment = M4Los.IDSortiment  SET Vor4Sortimente.WZUsed = " & intTrue & " WHERE (M4Los.IDHieb =  ?)"
            Else
                strsql = "UPDATE Vor4Sortimente SET Vor4Sortimente.WZUsed = 1 WHERE Vor4Sortimente.IDSortiment IN ( SELECT M4Los.IDSortiment from M4Los where M4Los.IDHieb = ?)"
            End If

            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            sqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
