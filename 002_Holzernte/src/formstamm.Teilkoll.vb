' Loads, edits and saves up to four Teilkollektive for one combination of BA, quality and BHD. The
' rows live in table Vor3GueteStamm of dsStamm, and each holds a stem share percentage, a required
' first grade, two lengths and two optional further grades. fillgutKoll reads the rows for the
' current selection and puts them into four sets of controls, one set per slot. saveteilkoll
' writes those control sets back one slot at a time through daGutST, keyed by intBA, intQual and
' intBHD, so those fields must match the current selection before it runs. The two button handlers
' switch the form into new-entry or edit mode, and cleargut empties the inputs.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinEditors
Imports System.Math
Imports Microsoft.VisualBasic.FileIO

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True only when all four slots were processed without a validation stop or exception.
    ''' Each slot is handled in its own Try block in order 1 to 4, and any failure jumps past the
    ''' remaining slots to the final Return. Slots are not wrapped in one transaction, so slots that
    ''' were already written stay in the database when a later slot fails.
    ''' </summary>
    Private Function saveteilkoll() As Boolean

        Dim blnsave As Boolean = True
        ' Reset here because the validation jumps can leave the flag True when an earlier call
        ' stopped early; a stale True would make this call add a row it did not create.
        blnnewGutStamm = False
        Try
            ' The shared connection is opened only if closed. An exception here is caught by the
            ' outer Catch, and no slot is touched.
            If (clsDB.DBConnection1.State = ConnectionState.Closed) Then clsDB.DBConnection1.Open()


            Try
                'Erstes 
                Dim rowteil As DataRow

                ' intGueteKoll is the slot number and the last part of the key; slots 2 to 4
                ' repeat this block with 2, 3 and 4.
                intGueteKoll = 1
                ' Composite key in primary-key order: origin (always 0 here), BA, quality, BHD,
                ' slot. For example, intBA=5, intQual=2, intBHD=30 gives {0,5,2,30,1} for slot 1.
                Dim objAKey(4) As Object
                objAKey(0) = 0
                objAKey(1) = intBA
                objAKey(2) = intQual
                objAKey(3) = intBHD
                objAKey(4) = intGueteKoll
                ' Rows.Find needs a primary key on these five columns; without one it throws, and
                ' the inner Catch reports the error.
                rowteil = dsStamm.Tables("Vor3GueteStamm").Rows.Find(objAKey)
                If rowteil Is Nothing Then
                    ' A new row is created only for a non-zero percentage. And evaluates both
                    ' sides, CSng(Nothing) yields 0, and a DBNull value makes CSng throw, which
                    ' ends in the inner Catch with blnsave False.
                    If Me.ucbePr1.Value IsNot Nothing And CSng(Me.ucbePr1.Value) <> CSng(0) Then
                        Me.blnnewGutStamm = True
                        rowteil = dsStamm.Tables("Vor3GueteStamm").NewRow
                    End If
                End If
                ' A zero or empty percentage removes the slot: a found row is marked deleted and
                ' the following Update sends the delete; with no found row nothing happens.
                If Me.ucbePr1.Value Is Nothing Or CSng(Me.ucbePr1.Value) = CSng(0) Then
                    If rowteil IsNot Nothing Then rowteil.Delete()
                Else
                    ' Key columns are written for existing rows too, with the same values they
                    ' were found by, so only new rows actually change here.
                    rowteil("IDHerkunft") = 0
                    rowteil("IDBa") = intBA
                    rowteil("IDGQual") = intQual
                    rowteil("IDBHD") = intBHD
                    rowteil("IDGueteKoll") = intGueteKoll
                    rowteil("StammAnt_pz") = Me.ucbePr1.Value
                    ' The first grade is mandatory. RejectChanges undoes edits to a found row; a
                    ' new row was never added to the table, so it is simply dropped. The jump
                    ' skips all later slots and returns False.
                    If IsNothing(Me.ucbgut11.Value) Or IsDBNull(Me.ucbgut11.Value) Then
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        Me.ucbgut11.Focus()
                        blnsave = False
                        dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                        GoTo SchlussStamm
                    Else
                        rowteil("GueteID1") = Me.ucbgut11.Value
                    End If
                    ' Empty lengths are stored as 0, while empty second and third grades are
                    ' stored as DBNull.
                    If IsNothing(Me.ucbelang11.Value) Then
                        rowteil("Laenge1_m") = 0
                    Else
                        rowteil("Laenge1_m") = Me.ucbelang11.Value
                    End If
                    If IsNothing(Me.ucbgut12.Value) Then
                        rowteil("GueteID2") = DBNull.Value
                    Else
                        rowteil("GueteID2") = Me.ucbgut12.Value
                    End If
                    If IsNothing(Me.ucbelang12.Value) Then
                        rowteil("Laenge2_m") = 0
                    Else
                        rowteil("Laenge2_m") = Me.ucbelang12.Value
                    End If
                    If IsNothing(Me.ucbgut13.Value) Then
                        rowteil("GueteID3") = DBNull.Value
                    Else
                        rowteil("GueteID3") = Me.ucbgut13.Value
                    End If
                End If
                ' A new row is added only after all columns are filled, so the table sees the
                ' complete key at insert time.
                If Me.blnnewGutStamm = True Then
                    dsStamm.Tables("Vor3GueteStamm").Rows.Add(rowteil)
                    Me.blnnewGutStamm = False
                End If
                ' Each slot is sent to the database on its own. AcceptChanges leaves no pending
                ' state, so a later RejectChanges only reverts the slot being processed.
                Me.daGutST.Update(dsStamm, "Vor3GueteStamm")
                dsStamm.Tables("Vor3GueteStamm").AcceptChanges()
            Catch exArg As Exception
                MsgBox(exArg.Message)
                dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                Me.blnnewGutStamm = False
                blnsave = False
            End Try
            ' Stops before slot 2 if slot 1 failed.
            If blnsave = False Then GoTo SchlussStamm
            Try
                'Zweites 

                Dim rowteil As DataRow

                ' Slot 2 follows the same steps as slot 1, reading ucbePr2 and the
                ' ucbgut2x/ucbelang2x controls.
                intGueteKoll = 2
                Dim objAKey(4) As Object
                objAKey(0) = 0
                objAKey(1) = intBA
                objAKey(2) = intQual
                objAKey(3) = intBHD
                objAKey(4) = intGueteKoll
                rowteil = dsStamm.Tables("Vor3GueteStamm").Rows.Find(objAKey)
                If rowteil Is Nothing Then
                    If Me.ucbePr2.Value IsNot Nothing And CSng(Me.ucbePr2.Value) <> CSng(0) Then
                        Me.blnnewGutStamm = True
                        rowteil = dsStamm.Tables("Vor3GueteStamm").NewRow
                    End If
                End If
                If Me.ucbePr2.Value Is Nothing Or CSng(Me.ucbePr2.Value) = CSng(0) Then
                    If rowteil IsNot Nothing Then rowteil.Delete()
                Else
                    rowteil("IDHerkunft") = 0
                    rowteil("IDBa") = intBA
                    rowteil("IDGQual") = intQual
                    rowteil("IDBHD") = intBHD
                    rowteil("IDGueteKoll") = intGueteKoll
                    rowteil("StammAnt_pz") = Me.ucbePr2.Value
                    If IsNothing(Me.ucbgut21.Value) Or IsDBNull(Me.ucbgut21.Value) Then
                        rowteil("GueteID1") = DBNull.Value
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        Me.ucbgut21.Focus()
                        blnsave = False
                        dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                        ' SchlussTeilKoll re-checks blnsave, which is False here, so control moves
                        ' on to the final Return.
                        GoTo SchlussTeilKoll
                    Else
                        rowteil("GueteID1") = Me.ucbgut21.Value
                    End If
                    If IsNothing(Me.ucbelang21.Value) Then
                        rowteil("Laenge1_m") = 0
                    Else
                        rowteil("Laenge1_m") = Me.ucbelang21.Value
                    End If
                    If IsNothing(Me.ucbgut22.Value) Then
                        rowteil("GueteID2") = DBNull.Value
                    Else
                        rowteil("GueteID2") = Me.ucbgut22.Value
                    End If
                    If IsNothing(Me.ucbelang22.Value) Then
                        rowteil("Laenge2_m") = 0
                    Else
                        rowteil("Laenge2_m") = Me.ucbelang22.Value
                    End If
                    If IsNothing(Me.ucbgut23.Value) Then
                        rowteil("GueteID3") = DBNull.Value
                    Else
                        rowteil("GueteID3") = Me.ucbgut23.Value
                    End If
                End If
                If Me.blnnewGutStamm = True Then
                    dsStamm.Tables("Vor3GueteStamm").Rows.Add(rowteil)
                    Me.blnnewGutStamm = False
                End If
                Me.daGutST.Update(dsStamm, "Vor3GueteStamm")
                dsStamm.Tables("Vor3GueteStamm").AcceptChanges()
            Catch exArg As Exception
                MsgBox(exArg.Message)
                dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                Me.blnnewGutStamm = False
                blnsave = False
            End Try
SchlussTeilKoll:
            ' Reached both after slot 2 finishes normally and from the validation jump above; only
            ' a True blnsave continues to slot 3.
            If blnsave = False Then GoTo SchlussStamm
            Try

                'Drittes
                Dim rowteil As DataRow

                ' Slot 3 uses ucbePr3 and the ucbgut3x/ucbelang3x controls.
                intGueteKoll = 3
                Dim objAKey(4) As Object
                objAKey(0) = 0
                objAKey(1) = intBA
                objAKey(2) = intQual
                objAKey(3) = intBHD
                objAKey(4) = intGueteKoll
                rowteil = dsStamm.Tables("Vor3GueteStamm").Rows.Find(objAKey)
                If rowteil Is Nothing Then
                    If Me.ucbePr3.Value IsNot Nothing And CSng(Me.ucbePr3.Value) <> CSng(0) Then
                        Me.blnnewGutStamm = True
                        rowteil = dsStamm.Tables("Vor3GueteStamm").NewRow
                    End If
                End If
                If Me.ucbePr3.Value Is Nothing Or CSng(Me.ucbePr3.Value) = CSng(0) Then
                    If rowteil IsNot Nothing Then rowteil.Delete()
                Else

                    rowteil("IDHerkunft") = 0
                    rowteil("IDBa") = intBA
                    rowteil("IDGQual") = intQual
                    rowteil("IDBHD") = intBHD
                    rowteil("IDGueteKoll") = intGueteKoll
                    rowteil("StammAnt_pz") = Me.ucbePr3.Value
                    If IsNothing(Me.ucbgut31.Value) Or IsDBNull(Me.ucbgut31.Value) Then
                        rowteil("GueteID1") = DBNull.Value
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        Me.ucbgut31.Focus()
                        blnsave = False
                        dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                        ' Schlussteilkoll1 checks blnsave and then jumps to the Return, just like
                        ' the slot 2 path.
                        GoTo Schlussteilkoll1
                    Else
                        rowteil("GueteID1") = Me.ucbgut31.Value
                    End If
                    If IsNothing(Me.ucbelang31.Value) Then
                        rowteil("Laenge1_m") = 0
                    Else
                        rowteil("Laenge1_m") = Me.ucbelang31.Value
                    End If
                    If IsNothing(Me.ucbgut32.Value) Then
                        rowteil("GueteID2") = DBNull.Value
                    Else
                        rowteil("GueteID2") = Me.ucbgut32.Value
                    End If
                    If IsNothing(Me.ucbelang32.Value) Then
                        rowteil("Laenge2_m") = 0
                    Else
                        rowteil("Laenge2_m") = Me.ucbelang32.Value
                    End If
                    If IsNothing(Me.ucbgut33.Value) Then
                        rowteil("GueteID3") = DBNull.Value
                    Else
                        rowteil("GueteID3") = Me.ucbgut33.Value
                    End If
                End If
                If Me.blnnewGutStamm = True Then
                    dsStamm.Tables("Vor3GueteStamm").Rows.Add(rowteil)
                    Me.blnnewGutStamm = False
                End If
                Me.daGutST.Update(dsStamm, "Vor3GueteStamm")
                dsStamm.Tables("Vor3GueteStamm").AcceptChanges()
            Catch exArg As Exception
                MsgBox(exArg.Message)
                dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                Me.blnnewGutStamm = False
                blnsave = False
            End Try

Schlussteilkoll1:

            If blnsave = False Then GoTo SchlussStamm

            Try
                'Viertes
                Dim rowteil As DataRow

                ' Slot 4 is the last one, so its validation jump only needs to leave the outer
                ' Try.
                intGueteKoll = 4
                Dim objAKey(4) As Object
                objAKey(0) = 0
                objAKey(1) = intBA
                objAKey(2) = intQual
                objAKey(3) = intBHD
                objAKey(4) = intGueteKoll
                rowteil = dsStamm.Tables("Vor3GueteStamm").Rows.Find(objAKey)
                If rowteil Is Nothing Then
                    If Me.ucbePr4.Value IsNot Nothing And CSng(Me.ucbePr4.Value) <> CSng(0) Then
                        Me.blnnewGutStamm = True
                        rowteil = dsStamm.Tables("Vor3GueteStamm").NewRow
                    End If
                End If
                If Me.ucbePr4.Value Is Nothing Or CSng(Me.ucbePr4.Value) = CSng(0) Then
                    If rowteil IsNot Nothing Then rowteil.Delete()
                Else
                    rowteil("IDHerkunft") = 0
                    rowteil("IDBa") = intBA
                    rowteil("IDGQual") = intQual
                    rowteil("IDBHD") = intBHD
                    rowteil("IDGueteKoll") = intGueteKoll
                    rowteil("StammAnt_pz") = Me.ucbePr4.Value
                    If IsNothing(Me.ucbgut41.Value) Or IsDBNull(Me.ucbgut41.Value) Then
                        rowteil("GueteID1") = DBNull.Value
                        MsgBox("Bitte geben Sie eine Güteklasse ein!")
                        Me.ucbgut41.Focus()
                        blnsave = False
                        dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                        ' Schlussteilkoll2 sits at the end of the outer Try, so this jump goes
                        ' straight to the Return with blnsave False.
                        GoTo Schlussteilkoll2
                    Else
                        rowteil("GueteID1") = Me.ucbgut41.Value
                    End If
                    If IsNothing(Me.ucbelang41.Value) Then
                        rowteil("Laenge1_m") = 0
                    Else
                        rowteil("Laenge1_m") = Me.ucbelang41.Value
                    End If
                    If IsNothing(Me.ucbgut42.Value) Then
                        rowteil("GueteID2") = DBNull.Value
                    Else
                        rowteil("GueteID2") = Me.ucbgut42.Value
                    End If
                    If IsNothing(Me.ucbelang42.Value) Then
                        rowteil("Laenge2_m") = 0
                    Else
                        rowteil("Laenge2_m") = Me.ucbelang42.Value
                    End If
                    If IsNothing(Me.ucbgut43.Value) Then
                        rowteil("GueteID3") = DBNull.Value
                    Else
                        rowteil("GueteID3") = Me.ucbgut43.Value
                    End If
                End If
                If blnnewGutStamm = True Then
                    dsStamm.Tables("Vor3GueteStamm").Rows.Add(rowteil)
                    blnnewGutStamm = False
                End If
                daGutST.Update(dsStamm, "Vor3GueteStamm")
                dsStamm.Tables("Vor3GueteStamm").AcceptChanges()
            Catch exArg As Exception
                MsgBox(exArg.Message)
                dsStamm.Tables("Vor3GueteStamm").RejectChanges()
                blnnewGutStamm = False
                blnsave = False
            End Try
Schlussteilkoll2:
        Catch exArg As Exception
            ' Reached mainly when opening the connection fails, since each slot catches its own
            ' exceptions.
            MsgBox(exArg.Message)
            dsStamm.Tables("Vor3GueteStamm").RejectChanges()
            blnsave = False
        End Try
SchlussStamm:
        ' All jumps and catches meet here; blnsave is True only when no slot set it False.
        Return blnsave
    End Function

    ''' <summary>
    ''' Switches the form into new-entry mode. The selection combos for BA, quality and BHD are
    ''' replaced by entry controls, the inputs are cleared, and only saving stays available.
    ''' </summary>
    Private Sub btnNewtbpgbasgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewtbpgbasgut.Click


        'neue Sorte aufnehmen
        blnILsave = False
        ugrGute.Enabled = False
        grpGutVor.Enabled = True
        ucbGutBA.Hide()
        ucbGutQual.Hide()
        ' ucbgutban, ucbgutQualn and uneBHD take the new key values while the selection combos are
        ' hidden.
        ucbgutban.Show()
        ucbgutQualn.Show()
        ucbgutban.Enabled = True
        ucbgutQualn.Enabled = True

        uneBHD.Show()
        ucbGutBHD.Hide()
        ' False also resets the key inputs, not only the slot controls.
        cleargut(False)
        btnchoosetbpgbasgut.Enabled = False
        btnworktbpgBasGtu.Enabled = False
        btnSavetbpgbasgut.Enabled = True
        btnExceltbpgbasgut.Enabled = False
        btnPrinttbpgbasgut.Enabled = False
        ' Admins keep the new and delete buttons visible, with only "new" enabled; other users do
        ' not see them at all.
        If clsDB.strUGRUPPE = "ADMIN" Then
            btnDeltbpgbasgut.Enabled = False
            btnNewtbpgbasgut.Enabled = True
            btnDeltbpgbasgut.Visible = True
            btnNewtbpgbasgut.Visible = True
        Else
            btnDeltbpgbasgut.Enabled = False
            btnNewtbpgbasgut.Enabled = False
            btnDeltbpgbasgut.Visible = False
            btnNewtbpgbasgut.Visible = False
        End If

        ' fillgutKoll reads this flag to take the BHD from uneBHD instead of ucbGutBHD.
        blnnewgut = True
        ' Teilkollektiv editing and BHD add/remove stay off until the new entry exists.
        grpTeilkoll.Enabled = False
        btnnewBHD.Enabled = False
        btndelBHD.Enabled = False
        ' The IL grid is replaced by a disabled btnIL while a new entry is being entered.
        ugrGutIL.Hide()
        btnIL.Show()
        btnIL.Enabled = False
        blnedit = True

    End Sub


    ''' <summary>
    ''' Empties the input controls. With blnBHD True, the BA, quality and BHD inputs keep their
    ''' values and only the four slots are reset.
    ''' </summary>
    Private Sub cleargut(ByVal blnBHD As Boolean)
        '20141201



        If blnBHD = False Then
            ucbgutban.Value = 0
            ' 999 is the same BHD value that fillgutKoll uses when the chosen BHD is DBNull.
            uneBHD.Value = 999
            ucbgutQualn.Value = 0
        End If
        ' Zero percentages mean that a later saveteilkoll creates no rows for these slots and
        ' deletes any existing ones.
        ucbePr1.Value = 0
        ucbePr2.Value = 0
        ucbePr3.Value = 0
        ucbePr4.Value = 0

        ' Grades are cleared through Text rather than Value.
        ucbgut11.Text = Nothing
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

        ' Only two lengths exist per slot; the third grade has no length control.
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
    ''' Fills the four slot control sets from the database for the selected BA and quality and the
    ''' BHD that fits the current mode. Slots without a row keep the cleared values.
    ''' </summary>
    Private Sub fillgutKoll()
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Everything is reset first, so an early exit below leaves empty slots and intBHD at
            ' 0.
            intBHD = 0
            ucbePr1.Value = 0
            ucbgut11.Text = Nothing
            ucbelang11.Value = 0
            ucbgut12.Text = Nothing
            ucbelang12.Value = 0
            ucbgut13.Text = Nothing
            ucbePr2.Value = 0
            ucbgut21.Text = Nothing
            ucbelang21.Value = 0
            ucbgut22.Text = Nothing
            ucbelang22.Value = 0
            ucbgut23.Text = Nothing
            ucbePr3.Value = 0
            ucbgut31.Text = Nothing
            ucbelang31.Value = 0
            ucbgut32.Text = Nothing
            ucbelang32.Value = 0
            ucbgut33.Text = Nothing
            ucbePr4.Value = 0
            ucbgut41.Text = Nothing
            ucbelang41.Value = 0
            ucbgut42.Text = Nothing
            ucbelang42.Value = 0
            ucbgut43.Text = Nothing

            ' Exit Sub inside Try still runs Finally, so the cursor is restored.
            If IsNothing(ucbGutBA.Value) Then Exit Sub
            If IsNothing(ucbGutQual.Value) Then Exit Sub
            ' In new mode, either for a whole entry or for a BHD, the BHD comes from the numeric
            ' input; otherwise it comes from the BHD combo.
            If blnnewgut = True Or blnnewBHD = True Then
                intBHD = CInt(uneBHD.Value)
            Else
                If IsNothing(ucbGutBHD.Value) Then Exit Sub
                ' A DBNull BHD is looked up as 999.
                If IsDBNull(ucbGutBHD.Value) Then
                    intBHD = 999
                Else
                    intBHD = CInt(ucbGutBHD.Value)
                End If
            End If


            If (clsDB.DBConnection1.State = ConnectionState.Closed) Then clsDB.DBConnection1.Open()
            ' Column positions matter: GetValue(5) to GetValue(10) below read StammAnt_PZ,
            ' GueteID1, Laenge1_m, GueteID2, Laenge2_m and GueteID3, so changing the SELECT order
            ' breaks the mapping.
            Lib_global.strsql = " SELECT IDHerkunft, IDBa, IDGQual, IDBHD, IDGueteKoll, StammAnt_PZ, GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3 "
            Lib_global.strsql = Lib_global.strsql & " FROM Vor3GueteStamm "
            Lib_global.strsql = Lib_global.strsql & " WHERE (IDHerkunft = 0 AND IDBA = ? AND IDGQual = ? AND IDBHD = ?)"
            Lib_global.strsql = Lib_global.strsql & " ORDER BY IDHerkunft, IDBa, IDGQual, IDBHD, IDGueteKoll "
            ' OLE DB binds the ? placeholders by position, so the AddWithValue calls must stay in
            ' the order BA, quality, BHD; the names are ignored.
            clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)
            clsDB.sqlCommand.Parameters.AddWithValue("IDBA", ucbGutBA.Value)
            clsDB.sqlCommand.Parameters.AddWithValue("IDGQual", ucbGutQual.Value)
            clsDB.sqlCommand.Parameters.AddWithValue("IDBHD", intBHD)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader
            ' Rows are placed by read order, not by their IDGueteKoll value. If only slots 2 and 4
            ' exist, they appear in control sets 1 and 2.
            If clsDB.reader.HasRows Then
                i = 0
                While clsDB.reader.Read
                    i = i + 1
                    Select Case i
                        Case 1
                            ucbePr1.Value = clsDB.reader.GetValue(5)
                            ucbgut11.Value = clsDB.reader.GetValue(6)
                            ucbelang11.Value = clsDB.reader.GetValue(7)
                            ucbgut12.Value = clsDB.reader.GetValue(8)
                            ucbelang12.Value = clsDB.reader.GetValue(9)
                            ucbgut13.Value = clsDB.reader.GetValue(10)
                        Case 2
                            ucbePr2.Value = clsDB.reader.GetValue(5)
                            ucbgut21.Value = clsDB.reader.GetValue(6)
                            ucbelang21.Value = clsDB.reader.GetValue(7)
                            ucbgut22.Value = clsDB.reader.GetValue(8)
                            ucbelang22.Value = clsDB.reader.GetValue(9)
                            ucbgut23.Value = clsDB.reader.GetValue(10)
                        Case 3
                            ucbePr3.Value = clsDB.reader.GetValue(5)
                            ucbgut31.Value = clsDB.reader.GetValue(6)
                            ucbelang31.Value = clsDB.reader.GetValue(7)
                            ucbgut32.Value = clsDB.reader.GetValue(8)
                            ucbelang32.Value = clsDB.reader.GetValue(9)
                            ucbgut33.Value = clsDB.reader.GetValue(10)
                        Case 4
                            ucbePr4.Value = clsDB.reader.GetValue(5)
                            ucbgut41.Value = clsDB.reader.GetValue(6)
                            ucbelang41.Value = clsDB.reader.GetValue(7)
                            ucbgut42.Value = clsDB.reader.GetValue(8)
                            ucbelang42.Value = clsDB.reader.GetValue(9)
                            ucbgut43.Value = clsDB.reader.GetValue(10)
                        ' A fifth or later row shows this message once per extra row, and its
                        ' values are not displayed.
                        Case Else
                            MsgBox("Es kann nur vier Teilkollektive geben!")
                    End Select
                End While

            End If
            ' The reader is closed only on this normal path.
            clsDB.reader.Close()


        Catch exArg As Exception
            MsgBox(exArg.Message)
        Finally
            ' Runs on every path, including the early exits and errors.
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    '11.11.2016
    Private Sub btnworktbpgBasGtu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnworktbpgBasGtu.Click

        ' Switches to editing the selected entry: BA and quality stay locked, the BHD combo gets
        ' focus, and BHD add/remove and saving become available.
        grpGutVor.Enabled = True
        ugrGute.Enabled = False
        btnchoosetbpgbasgut.Enabled = True
        btnExceltbpgbasgut.Enabled = False
        btnPrinttbpgbasgut.Enabled = False
        btnworktbpgBasGtu.Enabled = False
        btnSavetbpgbasgut.Enabled = True

        ' Admins see new and delete but cannot use them during editing; other users do not see
        ' them.
        If clsDB.strUGRUPPE = "ADMIN" Then
            btnDeltbpgbasgut.Enabled = False
            btnNewtbpgbasgut.Enabled = False
            btnDeltbpgbasgut.Visible = True
            btnNewtbpgbasgut.Visible = True
        Else
            btnDeltbpgbasgut.Enabled = False
            btnNewtbpgbasgut.Enabled = False
            btnDeltbpgbasgut.Visible = False
            btnNewtbpgbasgut.Visible = False
        End If
        ucbGutBA.Enabled = False
        ucbGutQual.Enabled = False
        ucbGutBHD.Focus()
        btnnewBHD.Enabled = True
        btndelBHD.Enabled = True
        blnedit = True

    End Sub

End Class
