' Saves the sub-collective rows of M3GueteStamm from the form's controls, checks their
' percentages, deletes a diameter entry together with its child rows, and copies default values
' from Vor3GueteQualBA and Vor3GueteIL into M3GueteIL. The methods share form-level fields as
' keys: inthieb, intBA, intKoll and intBHD, plus intherkunft, which seekBAQual sets and
' seekBAQualIL uses as a query parameter, so seekBAQual has to run first. Every write follows the
' same sequence: change rows in dsvork, call the table's data adapter Update, then AcceptChanges.
' On failure, RejectChanges on the affected tables drops the pending edits.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Prozedur Save Teilkollektiv"

    ''' <summary>
    ''' Handles sub-collectives 1 to 4 in four Try blocks that follow the same pattern, each keyed
    ''' by the current form fields plus intGueteKoll. The first block that fails sets bln to False,
    ''' and the remaining blocks are skipped. A block that has already run has already been written
    ''' to the database and stays written. Returns True only if all four blocks finished.
    ''' </summary>
    Private Function saveteilkoll() As Boolean
        'speichert for Kollektiv 1 - 4  die Datensätze sortimentsweise
        Dim bln As Boolean = True
        ' blnnewGut is a form field shared by all four blocks. Resetting it here stops a True left
        ' over from an earlier call from adding a row.
        blnnewGut = False
        Try
            ' The adapters' Update calls further down run on this connection, so it is opened once
            ' for all four blocks.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' intGueteKoll is a form field, not a local. After the method returns it holds the
            ' number of the last block that was reached.
            intGueteKoll = 1
            Dim datarow As DataRow
            Try
                Dim obj(4) As Object

                obj(0) = inthieb
                obj(1) = intBA
                obj(2) = intKoll
                obj(3) = intBHD
                obj(4) = intGueteKoll
                ' Find with five values works only if the primary key of M3GueteStamm has exactly
                ' these five columns in this order. Otherwise it throws, and the inner Catch
                ' handles it.
                datarow = dsvork.Tables("M3GueteStamm").Rows.Find(obj)
                If datarow Is Nothing Then
                    ' Nothing is added for an empty or zero percentage. In VB, CInt(Nothing) gives
                    ' 0, so this check does not throw on an empty control.
                    If Not ucbePr1.Value Is Nothing And CInt(ucbePr1.Value) <> 0 Then
                        blnnewGut = True
                        datarow = dsvork.Tables("M3GueteStamm").NewRow
                    End If
                End If
                ' A percentage of zero or an empty one removes the sub-collective. For example,
                ' with ucbePr1 = 0 and an existing row, that row is marked Deleted and Update then
                ' sends a DELETE.
                If ucbePr1.Value Is Nothing Or CInt(ucbePr1.Value) = 0 Then
                    If Not datarow Is Nothing Then
                        datarow.Delete()
                    End If
                Else
                    ' Here datarow is either the row found above or a new row that has not yet
                    ' been added to the table. Writing the key columns covers both cases.
                    datarow.Item("IDHieb") = inthieb
                    datarow.Item("IDBa") = intBA
                    datarow.Item("IDKollektiv") = intKoll
                    datarow.Item("IDBHD") = intBHD
                    datarow.Item("IDGueteKoll") = intGueteKoll
                    datarow.Item("StammAnt_pz") = ucbePr1.Value
                    ' The first quality is required. RejectChanges undoes every pending change on
                    ' the whole table, not only this row. Exit Try leaves the inner block with bln
                    ' False, so the outer check ends the method.
                    If IsNothing(ucbgut11.Value) Then
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        ucbgut11.Focus()
                        bln = False
                        dsvork.Tables("M3GueteStamm").RejectChanges()
                        Exit Try
                    Else
                        datarow.Item("GueteID1") = ucbgut11.Value
                    End If
                    ' A missing length is stored as 0. A missing second or third quality is stored
                    ' as DBNull.
                    If IsNothing(ucbelang11.Value) Then
                        datarow.Item("Laenge1_m") = 0
                    Else
                        datarow.Item("Laenge1_m") = ucbelang11.Value
                    End If
                    If IsNothing(ucbgut12.Value) Then
                        datarow.Item("GueteID2") = DBNull.Value
                    Else
                        datarow.Item("GueteID2") = ucbgut12.Value
                    End If
                    If IsNothing(ucbelang12.Value) Then
                        datarow.Item("Laenge2_m") = 0
                    Else
                        datarow.Item("Laenge2_m") = ucbelang12.Value
                    End If
                    If IsNothing(ucbgut13.Value) Then
                        datarow.Item("GueteID3") = DBNull.Value
                    Else
                        datarow.Item("GueteID3") = ucbgut13.Value
                    End If
                End If
                ' The new row is added only once all its columns are filled, so the table never
                ' holds a half-built row from this block.
                If blnnewGut Then
                    dsvork.Tables("M3GueteStamm").Rows.Add(datarow)
                    blnnewGut = False
                End If
                ' Update sends the insert, update or delete commands for all pending rows of the
                ' table. AcceptChanges then marks them as unchanged so the next block does not
                ' send them again.
                daM3GueteStamm.Update(dsvork, "M3GueteStamm")
                dsvork.Tables("M3GueteStamm").AcceptChanges()
            Catch ex As Exception
                ' Any error, such as a failed Find or a rejected database command, undoes the
                ' table's pending edits and stops the later blocks.
                MsgBox(ex.Message)
                dsvork.Tables("M3GueteStamm").RejectChanges()
                blnnewGut = False
                bln = False
            End Try
            ' Exit Try jumps to the end of the outer Try, so the method returns False without
            ' touching blocks 2 to 4.
            If Not bln Then
                Exit Try
            End If
            Try
                ' Block 2 repeats the steps of block 1 with ucbePr2 and the ucbgut2x and
                ' ucbelang2x controls.
                intGueteKoll = 2
                Dim obj(4) As Object
                obj(0) = inthieb
                obj(1) = intBA
                obj(2) = intKoll
                obj(3) = intBHD
                obj(4) = intGueteKoll
                datarow = dsvork.Tables("M3GueteStamm").Rows.Find(obj)
                If datarow Is Nothing Then
                    If Not ucbePr2.Value Is Nothing And CInt(ucbePr2.Value) <> 0 Then
                        blnnewGut = True
                        datarow = dsvork.Tables("M3GueteStamm").NewRow
                    End If
                End If
                If ucbePr2.Value Is Nothing Or CInt(ucbePr2.Value) = 0 Then
                    If Not datarow Is Nothing Then
                        datarow.Delete()
                    End If
                Else
                    datarow.Item("IDHieb") = inthieb
                    datarow.Item("IDBa") = intBA
                    datarow.Item("IDKollektiv") = intKoll
                    datarow.Item("IDBHD") = intBHD
                    datarow.Item("IDGueteKoll") = intGueteKoll
                    datarow.Item("StammAnt_pz") = ucbePr2.Value
                    ' If the first quality is missing, the row is still rejected and the method
                    ' stops, as in block 1.
                    If IsNothing(ucbgut21.Value) Then
                        datarow.Item("GueteID1") = DBNull.Value
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        ucbgut21.Focus()
                        bln = False
                        dsvork.Tables("M3GueteStamm").RejectChanges()
                        Exit Try
                    Else
                        datarow.Item("GueteID1") = ucbgut21.Value
                    End If
                    If IsNothing(ucbelang21.Value) Then
                        datarow.Item("Laenge1_m") = 0
                    Else
                        datarow.Item("Laenge1_m") = ucbelang21.Value
                    End If
                    If IsNothing(ucbgut22.Value) Then
                        datarow.Item("GueteID2") = DBNull.Value
                    Else
                        datarow.Item("GueteID2") = ucbgut22.Value
                    End If
                    If IsNothing(ucbelang22.Value) Then
                        datarow.Item("Laenge2_m") = 0
                    Else
                        datarow.Item("Laenge2_m") = ucbelang22.Value
                    End If
                    If IsNothing(ucbgut23.Value) Then
                        datarow.Item("GueteID3") = DBNull.Value
                    Else
                        datarow.Item("GueteID3") = ucbgut23.Value
                    End If
                End If
                If blnnewGut Then
                    dsvork.Tables("M3GueteStamm").Rows.Add(datarow)
                    blnnewGut = False
                End If
                ' Block 2 is written on its own, so block 1 is already stored even if this Update
                ' fails.
                daM3GueteStamm.Update(dsvork, "M3GueteStamm")
                dsvork.Tables("M3GueteStamm").AcceptChanges()

            Catch ex As Exception
                MsgBox(ex.Message)
                dsvork.Tables("M3GueteStamm").RejectChanges()
                blnnewGut = False
                bln = False
            End Try
            If Not bln Then
                Exit Try
            End If
            Try
                ' Block 3 follows the same pattern with ucbePr3 and the third row of quality and
                ' length controls.
                intGueteKoll = 3
                Dim obj(4) As Object
                obj(0) = inthieb
                obj(1) = intBA
                obj(2) = intKoll
                obj(3) = intBHD
                obj(4) = intGueteKoll
                datarow = dsvork.Tables("M3GueteStamm").Rows.Find(obj)
                If datarow Is Nothing Then
                    If Not ucbePr3.Value Is Nothing And CInt(ucbePr3.Value) <> 0 Then
                        blnnewGut = True
                        datarow = dsvork.Tables("M3GueteStamm").NewRow
                    End If
                End If
                If ucbePr3.Value Is Nothing Or CInt(ucbePr3.Value) = 0 Then
                    If Not datarow Is Nothing Then
                        datarow.Delete()
                    End If
                Else
                    datarow.Item("IDHieb") = inthieb
                    datarow.Item("IDBa") = intBA
                    datarow.Item("IDKollektiv") = intKoll
                    datarow.Item("IDBHD") = intBHD
                    datarow.Item("IDGueteKoll") = intGueteKoll
                    datarow.Item("StammAnt_pz") = ucbePr3.Value
                    If IsNothing(ucbgut31.Value) Then
                        datarow.Item("GueteID1") = DBNull.Value
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        ucbgut31.Focus()
                        bln = False
                        dsvork.Tables("M3GueteStamm").RejectChanges()
                        Exit Try
                    Else
                        datarow.Item("GueteID1") = ucbgut31.Value
                    End If
                    If IsNothing(ucbelang31.Value) Then
                        datarow.Item("Laenge1_m") = 0
                    Else
                        datarow.Item("Laenge1_m") = ucbelang31.Value
                    End If
                    If IsNothing(ucbgut32.Value) Then
                        datarow.Item("GueteID2") = DBNull.Value
                    Else
                        datarow.Item("GueteID2") = ucbgut32.Value
                    End If
                    If IsNothing(ucbelang32.Value) Then
                        datarow.Item("Laenge2_m") = 0
                    Else
                        datarow.Item("Laenge2_m") = ucbelang32.Value
                    End If
                    If IsNothing(ucbgut33.Value) Then
                        datarow.Item("GueteID3") = DBNull.Value
                    Else
                        datarow.Item("GueteID3") = ucbgut33.Value
                    End If
                End If
                If blnnewGut Then
                    dsvork.Tables("M3GueteStamm").Rows.Add(datarow)
                    blnnewGut = False
                End If
                daM3GueteStamm.Update(dsvork, "M3GueteStamm")
                dsvork.Tables("M3GueteStamm").AcceptChanges()

            Catch ex As Exception
                MsgBox(ex.Message)
                dsvork.Tables("M3GueteStamm").RejectChanges()
                blnnewGut = False
                bln = False
            End Try
            If Not bln Then
                Exit Try
            End If
            Try
                ' Block 4 is the last one, so a failure here only sets bln and the method returns
                ' right after.
                intGueteKoll = 4
                Dim obj(4) As Object
                obj(0) = inthieb
                obj(1) = intBA
                obj(2) = intKoll
                obj(3) = intBHD
                obj(4) = intGueteKoll
                datarow = dsvork.Tables("M3GueteStamm").Rows.Find(obj)
                If datarow Is Nothing Then
                    If Not ucbePr4.Value Is Nothing And CInt(ucbePr4.Value) <> 0 Then
                        blnnewGut = True
                        datarow = dsvork.Tables("M3GueteStamm").NewRow
                    End If
                End If
                If ucbePr4.Value Is Nothing Or CInt(ucbePr4.Value) = 0 Then
                    If Not datarow Is Nothing Then
                        datarow.Delete()
                    End If
                Else
                    datarow.Item("IDHieb") = inthieb
                    datarow.Item("IDBa") = intBA
                    datarow.Item("IDKollektiv") = intKoll
                    datarow.Item("IDBHD") = intBHD
                    datarow.Item("IDGueteKoll") = intGueteKoll
                    datarow.Item("StammAnt_pz") = ucbePr4.Value
                    If IsNothing(ucbgut41.Value) Then
                        datarow.Item("GueteID1") = DBNull.Value
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        ucbgut41.Focus()
                        bln = False
                        dsvork.Tables("M3GueteStamm").RejectChanges()
                        Exit Try
                    Else
                        datarow.Item("GueteID1") = ucbgut41.Value
                    End If

                    If IsNothing(ucbelang41.Value) Then
                        datarow.Item("Laenge1_m") = 0
                    Else
                        datarow.Item("Laenge1_m") = ucbelang41.Value
                    End If
                    If IsNothing(ucbgut42.Value) Then
                        datarow.Item("GueteID2") = DBNull.Value
                    Else
                        datarow.Item("GueteID2") = ucbgut42.Value
                    End If

                    If IsNothing(ucbelang42.Value) Then
                        datarow.Item("Laenge2_m") = 0
                    Else
                        datarow.Item("Laenge2_m") = ucbelang42.Value
                    End If
                    If IsNothing(ucbgut43.Value) Then
                        datarow.Item("GueteID3") = DBNull.Value
                    Else
                        datarow.Item("GueteID3") = ucbgut43.Value
                    End If
                End If
                If blnnewGut Then
                    dsvork.Tables("M3GueteStamm").Rows.Add(datarow)
                    blnnewGut = False
                End If
                ' If this succeeds, all four blocks have been stored and bln is still True.
                daM3GueteStamm.Update(dsvork, "M3GueteStamm")
                dsvork.Tables("M3GueteStamm").AcceptChanges()

            Catch ex As Exception
                MsgBox(ex.Message)
                dsvork.Tables("M3GueteStamm").RejectChanges()
                blnnewGut = False
                bln = False
            End Try
        Catch ex As Exception
            ' The outer Catch covers errors outside the four blocks, such as opening the
            ' connection.
            MsgBox(ex.Message)
            dsvork.Tables("M3GueteStamm").RejectChanges()
            bln = False
        End Try
        Return bln
    End Function

#End Region

#Region "Proof sum Teilkollektiv"

    ''' <summary>
    ''' Adds the four percentages, with an empty field counting as 0, and stores the sum in
    ''' intkollsum. For example, 40 + 30 + 20 + 15 = 105 shows the message, puts the focus on the
    ''' first field and returns False. A sum of exactly 100 passes.
    ''' </summary>
    Private Function proofsumteilkoll() As Boolean
        Dim bln As Boolean = True
        intkollsum = CInt(ucbePr1.Value) + CInt(ucbePr2.Value) + CInt(ucbePr3.Value) + CInt(ucbePr4.Value)
        If intkollsum > 100 Then
            MsgBox("Die Summe der Teilkollektiv-Prozente darf 100 % nicht überschreiten!")
            ucbePr1.Focus()
            bln = False
        End If
        Return bln
    End Function

#End Region

    ''' <summary>
    ''' Copies the entered diameter into intBHD and shows it in lblGBHDshow. btndelBHD_Click reads
    ''' that label later, both to test for an empty entry and as the diameter value.
    ''' </summary>
    Private Sub uneBHD_Leave(sender As Object, e As System.EventArgs) Handles uneBHD.Leave
        intBHD = uneBHD.Value
        lblGBHDshow.Text = uneBHD.Text
    End Sub

    ''' <summary>
    ''' Switches the form to entering a new diameter: the editor is shown with 999 preset, the label
    ''' is hidden, the fields are cleared and blnnewBHD is set.
    ''' </summary>
    Private Sub btnNewBHD_Click(sender As Object, e As System.EventArgs) Handles btnnewBHD.Click
        uneBHD.Show()
        uneBHD.Enabled = True
        uneBHD.Value = 999
        lblGBHDshow.Hide()
        cleargut()
        uneBHD.Focus()
        blnnewBHD = True
        ' Stores the index of the top-level grid row. If a child row is active, its parent's index
        ' is used instead, so intgutrow always refers to a top-level row.
        intgutrow = 0
        If Not ugrGute.ActiveRow Is Nothing Then
            If ugrGute.ActiveRow.HasParent Then
                intgutrow = ugrGute.ActiveRow.ParentRow.Index
            Else
                intgutrow = ugrGute.ActiveRow.Index
            End If
        End If
    End Sub


    ''' <summary>
    ''' Resets every sub-collective input. Percentages and lengths become 0 and quality combos are
    ''' emptied through Text. The first quality is the exception: it gets intGutstandSTH instead of
    ''' being emptied.
    ''' </summary>
    Private Sub cleargut()
        ucbePr1.Value = 0
        ucbePr2.Value = 0
        ucbePr3.Value = 0
        ucbePr4.Value = 0
        ucbgut11.Value = intGutstandSTH
        ucbgut12.Text = Nothing
        ucbgut13.Text = Nothing
        ucbgut21.Text = Nothing
        ucbgut22.Text = Nothing
        ucbgut23.Text = Nothing
        ucbgut31.Text = Nothing
        ucbgut32.Text = Nothing
        ucbgut33.Text = Nothing
        ucbgut41.Text = Nothing
        ucbgut42.Text = Nothing
        ucbgut43.Text = Nothing
        ucbelang11.Value = 0
        ucbelang12.Value = 0
        ucbelang21.Value = 0
        ucbelang22.Value = 0
        ucbelang31.Value = 0
        ucbelang32.Value = 0
        ucbelang41.Value = 0
        ucbelang42.Value = 0
    End Sub

    ''' <summary>
    ''' Deletes the current diameter entry in M3GueteBHD and its child rows in M3GueteStamm. The
    ''' Finally block clears the inputs, sets blnsavegut and calls fillgut in every case, including
    ''' the early Exit Sub.
    ''' </summary>
    Private Sub btndelBHD_Click(sender As System.Object, e As System.EventArgs) Handles btndelBHD.Click
        Try
            'Delete datarow in grid
            If lblGBHDshow.Text = "" Then
                Exit Sub
            Else
                inthieb = ucbHiebID.Value
                intBA = ucbGutBA.ActiveRow.Cells("IDBA").Value
                intKoll = uneKollG.Value
                ' While the editor is enabled its value is used. Otherwise the label text is
                ' parsed; non-numeric text throws and ends in the Catch.
                If uneBHD.Enabled Then
                    intBHD = uneBHD.Value
                Else
                    intBHD = Convert.ToInt32(lblGBHDshow.Text)
                End If

                Dim dr As DataRow
                Dim obj(3) As Object
                obj(0) = inthieb
                obj(1) = intBA
                obj(2) = intKoll
                obj(3) = intBHD
                ' Find with four values needs M3GueteBHD's primary key to be hieb, BA, collective
                ' and diameter in this order.
                dr = dsvork.Tables("M3GueteBHD").Rows.Find(obj)
                If dr Is Nothing Then
                    MsgBox("Keine BHD's zur Güte-Qualität gefunden!")
                    uneBHD.Hide()
                    uneBHD.Enabled = False
                    lblGBHDshow.Show()
                Else
                    If DBConnection1.State = ConnectionState.Closed Then
                        DBConnection1.Open()
                    End If
                    Dim relationName As String = dsvork.Relations("M3GueteBHDM3GueteStamm").RelationName.ToString()
                    ' The child rows come through the relation between the two tables. They are
                    ' deleted and saved first, so the parent row is removed from the database only
                    ' after its children are gone.
                    childrow = dr.GetChildRows("M3GueteBHDM3GueteStamm")
                    If childrow.Length > 0 Then
                        For Each chldRow As DataRow In childrow
                            chldRow.Delete()
                        Next
                        daM3GueteStamm.Update(dsvork, "M3GueteStamm")
                        dsvork.Tables("M3GueteStamm").AcceptChanges()
                    End If
                    ' The parent delete is saved with its own adapter after the children. If it
                    ' fails, the children are already deleted in the database.
                    dr.Delete()
                    daM3GueteBHD.Update(dsvork, "M3GueteBHD")
                    dsvork.Tables("M3GueteBHD").AcceptChanges()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Both tables are reset, because the failure may come after either Update.
            dsvork.Tables("M3GueteBHD").RejectChanges()
            dsvork.Tables("M3GueteStamm").RejectChanges()
        Finally
            cleargut()
            blnsavegut = True
            fillgut()
        End Try
    End Sub

#Region "Proof existens Quality BA Baumartgütequal + speicher (Variable) intherkunft"

    ' Wird ausgelegt durch blnsavegut Variable= False
    ' Bedingung 1 nur eine Quality pro Baumart ohne "Herkunft"
    ' Bedingung 2 mehrere Qualities mit verschiedener "Herkunft" pro Baumart
    ' sonst Fehler

    Private Function seekBAQual() As Boolean
        ' The result comes from assignments to the function name. It is set to False first, so an
        ' exception returns False. intherkunft is reset to 0 so a value from an earlier lookup
        ' does not survive a failed one.
        Try
            seekBAQual = False
            intherkunft = 0
            ' Seek Baumartgütequalität
            If dsvork.Tables.Contains("Vor3GueteQualBA") Then
                ' Fill appends rows, so the old contents are cleared first. Without this, rows
                ' from an earlier lookup would count as matches. The old adapter is disposed
                ' before a new one replaces it.
                dsvork.Tables("Vor3GueteQualBA").Clear()
                daGutQualBA.Dispose()
            End If
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' OleDb uses positional ? placeholders. The parameters below must be added in the same
            ' order as the placeholders, and their names are not used for matching.
            strsql = "SELECT IDHerkunft, IDBa, IDGQual  FROM Vor3GueteQualBA " _
                         & " WHERE ((IDBa= ?) " _
                         & "AND (IDGQual = ?))"

            daGutQualBA = New OleDbDataAdapter(strsql, DBConnection1)
            daGutQualBA.SelectCommand.Parameters.AddWithValue("IDBa", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            daGutQualBA.SelectCommand.Parameters.AddWithValue("IDGQual", ucbgutQual.ActiveRow.Cells("IDGQual").Value)
            ' AddWithKey also loads the primary key into the filled table.
            daGutQualBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbGutQualBA = New OleDbCommandBuilder(daGutQualBA)
            daGutQualBA.Fill(dsvork, "Vor3GueteQualBA")

            ' Exactly one match is accepted and its IDHerkunft is kept for seekBAQualIL. For
            ' example, two rows with different IDHerkunft values show the selection message and
            ' return False.
            If dsvork.Tables("Vor3GueteQualBA").Rows.Count > 0 Then
                If dsvork.Tables("Vor3GueteQualBA").Rows.Count = 1 Then
                    seekBAQual = True
                    ' Speicher Herkunft bei eindeutigem Treffer 
                    intherkunft = dsvork.Tables("Vor3GueteQualBA").Rows(0).Item("IDHerkunft")
                Else
                    MsgBox("Für die gewählte Baumart, gibt es für eine Qualität " & vbCrLf &
                           "mehrere Definitionen mit unterschiedlicher Herkunft. " & vbCrLf &
                           "   Bitte wählen sie die gewünschte aus! ", vbInformation Or vbOKOnly)
                    seekBAQual = False
                End If
            Else
                ' No match at all means nothing is defined for this BA and quality, so False is
                ' returned.
                MsgBox("Für die gewählte Baumart, sind keine Vorgabe-Qualitäten erfaßt! " & vbCrLf &
                        "     Legen Sie diese in den Stammdaten an! ", vbInformation Or vbOKOnly)
                seekBAQual = False
            End If

        Catch ex As Exception
            ' The error is only shown. The result stays False from the first assignment.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Proof existens Quality BA IL + speicher"

    ''' <summary>
    ''' Copies the Vor3GueteIL rows for intherkunft, BA and quality into M3GueteIL under the current
    ''' hieb, BA and collective, then saves them all with one Update. If rows already exist, the
    ''' user is asked once whether to overwrite them. Returns True only after a successful save.
    ''' </summary>
    Private Function seekBAQualIL() As Boolean
        Try
            seekBAQualIL = False
            ' msgbres starts as No, so the first existing row triggers the question. An answer of
            ' Yes is kept, and later existing rows are overwritten without asking again.
            msgbres = MsgBoxResult.No
            ' Seek Baumartgütequalität
            If dsvork.Tables.Contains("Vor3GueteIL") Then
                ' As in seekBAQual, the table is cleared first because Fill appends, and the
                ' previous adapter is disposed.
                dsvork.Tables("Vor3GueteIL").Clear()
                daGutIL.Dispose()
            End If
            ' These form fields are overwritten from the controls, so later methods that read them
            ' see these values.
            inthieb = ucbHiebID.ActiveRow.Cells("IDHieb").Value
            intBA = ucbGutBA.ActiveRow.Cells("IDBa").Value
            intKoll = uneKollG.Value

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' The query filters on intherkunft, which has only a meaningful value after seekBAQual
            ' found exactly one match.
            strsql = " SELECT IDHerkunft, IDBa, IDGQual, IDGuete, StammAnt_pz  FROM Vor3GueteIL " _
                         & " WHERE ((IDHerkunft = ?) " _
                         & "AND (IDBa= ?) " _
                         & "AND (IDGQual = ?))  " _
                         & "ORDER BY IDHerkunft, IDBa, IDGQual, IDGuete "

            daGutIL = New OleDbDataAdapter(strsql, DBConnection1)
            daGutIL.SelectCommand.Parameters.AddWithValue("IDHerkunft", intherkunft)
            daGutIL.SelectCommand.Parameters.AddWithValue("IDBa", intBA)
            daGutIL.SelectCommand.Parameters.AddWithValue("IDGQual", ucbgutQual.ActiveRow.Cells("IDGQual").Value)
            daGutIL.MissingSchemaAction = MissingSchemaAction.AddWithKey
            daGutIL.Fill(dsvork, "Vor3GueteIL")

            If dsvork.Tables("Vor3GueteIL").Rows.Count > 0 Then
                ' The loop runs from 1 to Count and indexes with i - 1. It does not run when there
                ' are no rows, which the If above has already ruled out.
                For i = 1 To dsvork.Tables("Vor3GueteIL").Rows.Count Step 1
                    Dim datarow As DataRow
                    Dim obj(3) As Object

                    obj(0) = inthieb
                    obj(1) = intBA
                    obj(2) = intKoll
                    obj(3) = dsvork.Tables("Vor3GueteIL").Rows(i - 1).Item("IDGuete")
                    ' Find needs M3GueteIL's key to be hieb, BA, collective and IDGuete. For
                    ' example, defaults for IDGuete 1, 2 and 3 with a stored row for 2 ask the
                    ' question at i = 2. Yes overwrites row 2 and adds row 3.
                    datarow = dsvork.Tables("M3GueteIL").Rows.Find(obj)
                    If datarow Is Nothing Then
                        blnnewGut = True
                        datarow = dsvork.Tables("M3GueteIL").NewRow
                    Else
                        If msgbres = vbNo Then
                            strmessage = " IL-Güten wurden schon erfaßt! " & vbCrLf _
                                        & " Mit Vorgaben überschreiben ? "
                            msgbres = MsgBox(strmessage, vbYesNo, "Achtung")
                            ' Answering No leaves the method through Exit Try before the Update,
                            ' so nothing is written to the database and the result is False.
                            If msgbres = vbNo Then
                                seekBAQualIL = False
                                Exit Try
                            End If
                        End If
                    End If
                    datarow.Item("IDHieb") = inthieb
                    datarow.Item("IDBa") = intBA
                    datarow.Item("IDKollektiv") = intKoll
                    datarow.Item("IDGuete") = dsvork.Tables("Vor3GueteIL").Rows(i - 1).Item("IDGuete")
                    datarow.Item("StammAnt_pz") = dsvork.Tables("Vor3GueteIL").Rows(i - 1).Item("StammAnt_pz")
                    datarow.Item("IDHerkunft") = intherkunft
                    datarow.Item("IDGQual") = ucbgutQual.ActiveRow.Cells("IDGQual").Value
                    ' The new row is added only after all its columns are set. The flag is reset
                    ' so the next row found by Find is not added a second time.
                    If blnnewGut Then
                        dsvork.Tables("M3GueteIL").Rows.Add(datarow)
                        blnnewGut = False
                    End If
                Next
                ' One Update after the loop writes all copied rows together. If it fails, the
                ' Catch rejects every pending change in M3GueteIL.
                daM3GueteIL.Update(dsvork, "M3GueteIL")
                dsvork.Tables("M3GueteIL").AcceptChanges()
                seekBAQualIL = True
            Else
                MsgBox("Für die gewählte Baumart-Qualität, sind keine IL-Vorgaben erfaßt! " & vbCrLf _
                        & "     Legen Sie diese in den Stammdaten an! ", vbInformation Or vbOKOnly)
                seekBAQualIL = False

            End If
        Catch ex As Exception
            ' The result stays False here, because the function name was set to False at the start
            ' and only set to True after a successful save.
            MsgBox(ex.Message)
            dsvork.Tables("M3GueteIL").RejectChanges()
        End Try
    End Function

#End Region

End Class
