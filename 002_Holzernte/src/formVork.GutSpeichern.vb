' Drives editing of the quality data for one IDHieb, IDBa and IDKollektiv. The work button either
' shows existing M3GueteBHD rows or, when there are none, fills defaults from the BHD range in
' M2BHD. It then snapshots ten control values into intmerke and clears blnsavegut. The save button
' optionally validates, copies the key controls into inthieb, intBA, intKoll and intBHD, then
' calls savegutAushieb, saveGutBHD and saveteilkoll in that order, stopping at the first that
' returns False. The choose button restores the snapshot when the user abandons unsaved changes,
' and blnedit marks an edit in progress.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Math

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    Private Sub btnchoosetbpgvorkgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchoosetbpgvorkgut.Click
        ' blnsavegut is cleared when editing starts and set only after the whole save chain
        ' succeeds, so False means the screen may differ from the database.
        If Not blnsavegut Then
            strmessage = " Sie haben Ihre Daten nicht gespeichert ! " & vbCrLf &
                "Wollen Sie den Editiervorgang abbrechen ? "
            msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung")
            If msgbres = MsgBoxResult.Yes Then
                ' Restores the values captured when editing started; the intmerke indices must
                ' match the snapshot order in btnworktbpgVorkGut_Click exactly.
                ucbexlang.Value = intmerke(0) : ucbeStpr.Value = intmerke(1) : ucbeStLang.Value = intmerke(2) : ucbeKrBr.Value = intmerke(3) : lblBHDvG.Text = intmerke(4)
                ucbeBHDv.Value = intmerke(5) : lblBHDbG.Text = intmerke(6) : ucbeBHDb.Value = intmerke(7) : ucbeTransl.Value = intmerke(8) : ucbeKroneNz.Value = intmerke(9)
                fillgut()
                choosegut()
            End If
        Else
            choosegut()
        End If
        ' Runs whether the user answers Yes or No, so answering No still clears the edit flag.
        blnedit = False
    End Sub
    Private Sub btnworktbpgVorkGut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnworktbpgVorkGut.Click
        Try
            workgut()
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' Checks whether M3GueteBHD already holds rows for the current keys. Here the key
            ' values are concatenated into the SQL text, while the other queries use parameters.
            ' The result decides between showing existing entries in lblGBHDshow and entering a
            ' new BHD in uneBHD.
            If GetRecord(" SELECT IDHieb, IDBa, IDKollektiv FROM M3GueteBHD " &
                " WHERE((IDHieb= " & ucbHiebID.Value.ToString & _
                ") AND (IDBa= " & CStr(ucbGutBA.ActiveRow.Cells("IDBa").Value) & _
                ") AND (IDKollektiv = " & uneKollG.Value.ToString & "))") Then
                ucbgutQual.Enabled = True
                btnnewBHD.Enabled = True
                btndelBHD.Enabled = True
                lblGBHDshow.Show()
                uneBHD.Hide()
                uneBHD.Enabled = False
            Else
                ' With no stored rows, the quality and length combos start from intGstand and
                ' intGlang, and new and delete stay disabled.
                ucbgutQual.Enabled = True
                ucbgutQual.Value = intGstand
                ucbGutLang.Value = intGlang
                btnnewBHD.Enabled = False
                btndelBHD.Enabled = False
                ' A label value of 0 makes the bounds come from the smallest and largest BHD_cmmR
                ' in M2BHD; if none exist, the helpers return 0 and the label stays 0.
                If CInt(lblBHDvG.Text) = 0 Then lblBHDvG.Text = seekfirstBHD()
                If CInt(lblBHDbG.Text) = 0 Then lblBHDbG.Text = seeklastBHD()
                lblGBHDshow.Hide()
                uneBHD.Show()
                uneBHD.Enabled = True
                ' The save handler reads this value into intBHD, which becomes the IDBHD key of
                ' the row saveGutBHD writes unless the user changes it.
                uneBHD.Value = 999
                ' Or evaluates both sides, but CInt(Nothing) yields 0, so an empty editor does not
                ' throw and gets clsGlobal.sngDerbholzgrenze_cmmR.
                If ucbeBHDv.Value Is Nothing Or CInt(ucbeBHDv.Value) = 0 Then ucbeBHDv.Value = clsGlobal.sngDerbholzgrenze_cmmR
                If ucbeBHDb.Value Is Nothing Or CInt(ucbeBHDb.Value) = 0 Then ucbeBHDb.Value = clsGlobal.sngDerbholzgrenze_cmmR
                ' Each lookup step runs only if the previous seek returned True, ending in
                ' fillgutKollVor.
                If lblGBHDshow.Text = "" Then
                    If seekBAQual() Then
                        seekBAQualIL()
                        If seekBAQualBHD() Then fillgutKollVor()
                    End If
                End If
            End If
            blnsavegut = False
            ' The snapshot is taken after the defaults above are applied, so abandoning the edit
            ' restores these defaults.
            intmerke(0) = ucbexlang.Value : intmerke(1) = ucbeStpr.Value : intmerke(2) = ucbeStLang.Value : intmerke(3) = ucbeKrBr.Value : intmerke(4) = lblBHDvG.Text
            intmerke(5) = ucbeBHDv.Value : intmerke(6) = lblBHDbG.Text : intmerke(7) = ucbeBHDb.Value : intmerke(8) = ucbeTransl.Value : intmerke(9) = ucbeKroneNz.Value
            If rtbError.Visible = False Then blnproofsingle = True
            setEinKZ(ucbHiebID.Value, 2)
            blnedit = True
        Catch myerror As Exception
            MsgBox(myerror.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Entering or clicking these controls marks that editing has started.
    ''' </summary>
    Private Sub ucbHB_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        blnedit = True
    End Sub

    Private Sub nudHbsfl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudHbsfl.Enter
        blnedit = True
    End Sub

    Private Sub cbWZKZst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blnedit = True
    End Sub
    ''' <summary>
    ''' Returns the smallest BHD_cmmR for the current keys, or 0 when no row exists or the query
    ''' fails after showing the error; for stored values 80, 120 and 200 it returns 80.
    ''' </summary>
    Private Function seekfirstBHD() As Integer
        Dim bhd As Integer
        Try
            bhd = 0
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' OleDb binds each ? by position, so parameters must be added in placeholder order and
            ' the @ names do not matter. The HAVING filter leaves at most one group, so ORDER BY
            ' does not change the row read.
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, Min(BHD_cmmR) AS Erster " & _
                " FROM M2BHD " & _
                " GROUP BY IDHieb, IDBa, IDKollektiv " & _
                " HAVING((IDHieb= ?" & _
                ") AND (IDBa= ?" & _
                ") AND (IDKollektiv = ?)) " & _
                "ORDER BY IDHieb, IDBa, IDKollektiv, Min(BHD_cmmR) "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            sqlCommand.Parameters.AddWithValue("@IDBa", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            sqlCommand.Parameters.AddWithValue("@IDKollektiv", uneKollG.Value)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                ' Index 3 is the aggregate column.
                bhd = CInt(reader.GetValue(3))
            End If
        Catch myerror As Exception
            MsgBox(myerror.Message)
        Finally
            reader.Close()
        End Try
        Return bhd
    End Function
    ''' <summary>
    ''' Same query with Max; for 80, 120 and 200 it returns 200, or 0 when nothing is found.
    ''' </summary>
    Private Function seeklastBHD() As Integer
        Dim bhd As Integer
        Try
            bhd = 0
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, Max(BHD_cmmR) AS Letzter " & _
                " FROM M2BHD " & _
                " GROUP BY IDHieb, IDBa, IDKollektiv " & _
                " HAVING((IDHieb= ?" & _
                ") AND (IDBa= ?" & _
                ") AND (IDKollektiv = ?)) " & _
                "ORDER BY IDHieb, IDBa, IDKollektiv, Max(BHD_cmmR) "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            sqlCommand.Parameters.AddWithValue("@IDBa", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            sqlCommand.Parameters.AddWithValue("@IDKollektiv", uneKollG.Value)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                bhd = CInt(reader.GetValue(3))
            End If
        Catch myerror As Exception
            MsgBox(myerror.Message)
        Finally
            reader.Close()
        End Try
        Return bhd
    End Function

    Private Sub btnSavetbpgvorkgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavetbpgvorkgut.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Validation runs only when the work button found no error text showing.
            If blnproofsingle Then
                If proofGutSingle() = False Then
                    rtbError.Show()
                    ' Exit Sub inside Try still runs Finally, so a failed validation still clears
                    ' blnedit and handles blnnewBHD.
                    rtbError.Text = writestr
                    ucbeBHDv.Focus()
                    Exit Sub
                Else
                    rtbError.Text = ""
                    rtbError.Hide()
                End If
            End If
            ' The three save functions read these fields rather than the controls.
            inthieb = ucbHiebID.Value
            intBA = ucbGutBA.ActiveRow.Cells("IdBa").Value
            intKoll = uneKollG.Value
            intBHD = uneBHD.Value
            ' A False result stops the chain and leaves blnsavegut False, but writes already made
            ' by earlier steps stay in the database.
            If Not savegutAushieb() Then Exit Sub
            If Not saveGutBHD() Then Exit Sub
            If Not saveteilkoll() Then Exit Sub
            blnsavegut = True
            choosegut()
            setEinKZ(ucbHiebID.Value, 2)

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        Finally
            ' After a new BHD row, reselects row intgutrow in ugrGute and runs grid action 36;
            ' this also happens when the save stopped early.
            If blnnewBHD Then
                blnnewBHD = False
                ugrGute.ActiveRow = ugrGute.Rows(intgutrow)
                ugrGute.PerformAction(36)
            End If
            blnedit = False
        End Try

    End Sub
    ''' <summary>
    ''' Writes eleven editable values into M2BaKollInfo for the current keys. It returns False
    ''' without a message when intBHD is 0, and because ncmd is not checked, it returns True even
    ''' when no row matched.
    ''' </summary>
    Private Function savegutAushieb() As Boolean
        Dim ncmd As Integer
        Try
            If intBHD = 0 Then
                Return False
            End If
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "UPDATE M2BaKollInfo " & _
                " SET M3_XholzBHD_cmmR  = ?, " & _
                "M3_XholzAnteil_pz  = ?, " & _
                "M3_XholzLaenge_m  = ?, " & _
                "M3_KbruchAnt_pz  = ?, " & _
                "M3_BHDMin_cmmR  = ?, " & _
                "M3_AzopfMin_cmmR  = ?, " & _
                "M3_BHDMax_cmmR  = ?, " & _
                "M3_AzopfMax_cmmR  = ?, " & _
                "M3_TLaenge_m  = ?, " & _
                "M3_KroneNutz_pz  = ?, " & _
                "M3_GueteLaengeID  = ? WHERE (IDHieb = ?" & _
                " AND IDBa = ?" & _
                " AND IDKollektiv = ?)"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("@XholzBHD", ucbexlang.Value)
            sqlCommand.Parameters.AddWithValue("@XholzAnteil", ucbeStpr.Value)
            sqlCommand.Parameters.AddWithValue("@XholzLaenge", ucbeStLang.Value)
            sqlCommand.Parameters.AddWithValue("@KbruchAnt", ucbeKrBr.Value)
            ' The BHDMin and BHDMax columns take the label texts, while AzopfMin and AzopfMax take
            ' the BHD value editors.
            sqlCommand.Parameters.AddWithValue("@BHDMin", lblBHDvG.Text)
            sqlCommand.Parameters.AddWithValue("@AzopfMin", ucbeBHDv.Value)
            sqlCommand.Parameters.AddWithValue("@BHDMax", lblBHDbG.Text)
            sqlCommand.Parameters.AddWithValue("@AzopfMax", ucbeBHDb.Value)
            sqlCommand.Parameters.AddWithValue("@TLaenge", ucbeTransl.Value)
            sqlCommand.Parameters.AddWithValue("@KroneNutz", ucbeKroneNz.Value)
            sqlCommand.Parameters.AddWithValue("@GueteLaengeID", ucbGutLang.Value)
            sqlCommand.Parameters.AddWithValue("@IDHieb", inthieb)
            sqlCommand.Parameters.AddWithValue("@IDBa", intBA)
            sqlCommand.Parameters.AddWithValue("@IDKollektiv", intKoll)
            ncmd = sqlCommand.ExecuteNonQuery
            Return True

        Catch myerror As Exception
            MsgBox(myerror.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Inserts or updates one row in the in-memory M3GueteBHD table and then writes the table
    ''' through daM3GueteBHD. Assigning the function name makes True the result when no Return runs.
    ''' </summary>
    Private Function saveGutBHD() As Boolean
        Dim dr As DataRow
        saveGutBHD = True
        blnnewGut = False
        Try
            If intBHD = 0 Then
                Return False
            End If
            Dim P(3) As Object
            P(0) = inthieb
            P(1) = intBA
            P(2) = intKoll
            P(3) = intBHD
            ' Rows.Find with an array needs the table's primary key to be exactly these four
            ' columns in this order; a missing row leads to a new one.
            dr = dsvork.Tables("M3GueteBHD").Rows.Find(P)
            If dr Is Nothing Then
                blnnewGut = True
                dr = dsvork.Tables("M3GueteBHD").NewRow
            End If
            dr("IDHieb") = inthieb
            dr("IDBa") = intBA
            dr("IDKollektiv") = intKoll
            dr("IDBHD") = intBHD
            dr("IDHerkunft") = intherkunft
            If Not ucbgutQual.Value Is Nothing Then
                dr("IDGQual") = ucbgutQual.Value
            Else
                ' An empty quality combo is stored as 0.
                dr("IDGQual") = 0
            End If
            If blnnewGut Then
                dsvork.Tables("M3GueteBHD").Rows.Add(dr)
                blnnewGut = False
            End If
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' Update sends every pending change in the table, not only this row.
            daM3GueteBHD.Update(dsvork, "M3GueteBHD")
        Catch myerror As Exception
            MsgBox(myerror.Message)
            ' RejectChanges discards all uncommitted changes in the table, including a row just
            ' added, so the dataset matches the last successful update.
            dsvork.Tables("M3GueteBHD").RejectChanges()
            Return False
        End Try
    End Function
End Class
