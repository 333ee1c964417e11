' Checks the lot entry on the master-data form before it is saved, and handles the form's input
' and grid events. proofLossingle builds a German message list in the shared writestr field and
' returns False only when it adds a FEHLER line; HINWEIS lines are notes that leave the result
' unchanged. Its one database step reads the smallest positive class diameter and uses it as a
' threshold for a later note. The event handlers check that number fields hold numbers when focus
' leaves them, clear the grade and length fields that belong to a price of zero, record the
' selected tab page in shared fields, and lock the sorting selector while a sorting group is being
' edited. The Forstamt/Forstbetrieb grid handlers assign keys to new rows, write both tables back
' through their data adapters, and drop pending changes when a save fails.
Imports System.Data.OleDb
Imports System.Data
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Collection
Imports System.Drawing.Color
Imports Microsoft
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form


#Region " computing part "

    ''' <summary>
    ''' Checks the lot fields against each other and returns True when no FEHLER line was added. The
    ''' grade rules depend on ucbHKSSort: a value of 1 uses the STH grade chain, and any other value
    ''' uses the IL pair. Every later check runs regardless of earlier failures, so one call
    ''' collects all messages at once.
    ''' </summary>
    Private Function proofLossingle() As Boolean
        proofLossingle = True
        Dim HKS_Sort As Integer
        ' writestr is overwritten here rather than appended to, so each call starts a fresh list
        ' under the same header.
        writestr = "Fehlerliste: Los - Speicherung" & vbNewLine & vbNewLine
        Try
            ' The shared connection is opened only when it is closed and is not closed again here.
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If
            'HKSSort festlegen
            strsql = "SELECT IDHKSKL, vonDM_cm  FROM Def1KlasseHKS WHERE vonDM_cm  > 0 ORDER By vonDM_cm "
            clsDB.sqlCommand = New System.Data.OleDb.OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader()
            If clsDB.reader.HasRows Then
                clsDB.reader.Read()
                HKS_Sort = CInt(clsDB.reader.GetValue(1))
            End If
            ' The reader has to be closed before another command runs on the shared connection.
            clsDB.reader.Close()
            'Proof Gut
            If CShort(ucbHKSSort.Value) = 1 Then
                'STH
                If IsNothing(ucbgutvSTH.Value) Then
                    If IsNothing(ucbgutbSTH.Value) Then
                        If IsNothing(ucbgutnSTH.Value) Then
                            writestr = writestr & "FEHLER: Sie haben keine Güte-Eingabe gemacht! " & vbNewLine
                            proofLossingle = False
                        Else
                            writestr = writestr & "FEHLER: Einen nächste Güte Wert ohne Güte-Von und " & vbNewLine & "Güte-Bis Wert kann es nicht geben!" & vbNewLine
                            proofLossingle = False
                        End If
                    Else
                        writestr = writestr & "FEHLER: Einen Güte-Bis Wert ohne Güte-Von Wert kann es nicht geben!" & vbNewLine
                        proofLossingle = False
                    End If
                ElseIf IsNothing(ucbgutbSTH.Value) Then
                    ' Von is set but Bis is empty, so any Next value is an error. Von alone is
                    ' accepted.
                    If ucbgutnSTH.Value IsNot Nothing Then
                        writestr = writestr & "FEHLER: Einen nächste Güte Wert ohne Güte-Bis Wert kann es nicht geben!" & vbNewLine
                        proofLossingle = False
                    End If
                Else
                    ' Each grade must be strictly greater than the one before it. Example: Von 2,
                    ' Bis 3, Next 3 fails at the Next step because 3 <= 3, while Von 2, Bis 3,
                    ' Next 4 passes.
                    If CShort(ucbgutbSTH.Value) <= CShort(ucbgutvSTH.Value) Then
                        writestr = writestr & "FEHLER: Der Güte-Bis Wert ist gleich oder kleiner dem Güte-Von Wert!" & vbNewLine
                        proofLossingle = False
                    Else
                        ' Only the Next field is also checked for DBNull, so a DBNull Next value
                        ' counts as empty and skips the comparison.
                        If ucbgutnSTH.Value IsNot Nothing AndAlso Not IsDBNull(ucbgutnSTH.Value) Then
                            If CShort(ucbgutnSTH.Value) <= CShort(ucbgutbSTH.Value) Then
                                writestr = writestr & "FEHLER: Der nächste-Güte Wert ist gleich oder kleiner dem Güte-bis Wert!" & vbNewLine
                                proofLossingle = False
                            End If
                        End If
                    End If
                End If
            Else
                'IL
                If IsNothing(ucbgutvIL.Value) Then
                    If IsNothing(ucbgutbIL.Value) Then
                        writestr = writestr & "FEHLER: Sie haben keine Güte-Eingabe gemacht! " & vbNewLine
                        proofLossingle = False
                    Else
                        writestr = writestr & "FEHLER: Einen Güte-Bis Wert ohne Güte-Von Wert kann es nicht geben! " & vbNewLine
                        proofLossingle = False
                    End If
                ElseIf IsNothing(ucbgutbIL.Value) Then
                Else
                    If CShort(ucbgutbIL.Value) <= CShort(ucbgutvIL.Value) Then
                        writestr = writestr & "FEHLER: Der Güte-Bis Wert ist gleich oder kleiner dem Güte-Von Wert! " & vbNewLine
                        proofLossingle = False
                    End If
                End If
            End If
            'Proof Länge
            If CSng(ucbeLMin.Value) > 18 Then         'Lmin
                writestr = writestr & "HINWEIS: Länge-Minimum > 18 m " & vbNewLine
            End If
            ' An LMax of 0 means there is no maximum, and the comparison is skipped. Example: LMin
            ' 10 with LMax 8 fails, and LMin 10 with LMax 0 passes. And evaluates both operands,
            ' so a value that cannot be converted in either field ends up in the Catch block.
            If CSng(ucbeLMax.Value) > 0 And CSng(ucbeLMax.Value) < CSng(ucbeLMin.Value) Then         'Lmax
                writestr = writestr & "FEHLER: Länge (Minimum/Maximum) " & vbNewLine
                proofLossingle = False
            End If
            'Proof Mittendurchmesser 
            If CInt(ucbeMittmax.Value) > 0 And CInt(ucbeMittmin.Value) > CInt(ucbeMittmax.Value) Then
                writestr = writestr & "FEHLER: Mittendurchmesser Maximum < Minimum" & vbNewLine
                proofLossingle = False
            End If
            'Proof Zopfdurchmesser 
            If CInt(ucbeZopfmax.Value) > 0 And CInt(ucbeZopfmin.Value) > CInt(ucbeZopfmax.Value) Then
                writestr = writestr & "FEHLER: Zopfdurchmesser Maximum < Minimum" & vbNewLine
                proofLossingle = False
            End If
            ' The top diameter is compared with the mid diameter only as notes, and each check is
            ' skipped when its mid value is 0.
            If CInt(ucbeMittmin.Value) > 0 And CInt(ucbeZopfmin.Value) > CInt(ucbeMittmin.Value) Then
                writestr = writestr & "HINWEIS: Zopfdurchmesser Minimum > Mitten-Durchmesser Minimum" & vbNewLine
            End If
            If CInt(ucbeMittmax.Value) > 0 And CInt(ucbeZopfmax.Value) > CInt(ucbeMittmax.Value) Then
                writestr = writestr & "HINWEIS: Zopfdurchmesser Maximum > Mitten-Durchmesser Maximum" & vbNewLine
            End If
            'Proof Mindestmittendurchmesser
            If CShort(ucbHKSSort.Value) = 1 And CInt(ucbeMittmin.Value) < HKS_Sort Then
                writestr = writestr & "HINWEIS: Mindest-Mittendurchmesser für STH < " & CStr(HKS_Sort) & vbNewLine
            End If
            'proof Laubholz Entrindung
            If lblNbLb.Text = "2" And cbent.Checked = True Then
                writestr = writestr & "FEHLER: Entrindung für Laubholz" & vbNewLine
                proofLossingle = False
            End If
            'proof IL Güte
            If CShort(ucbHKSSort.Value) = 2 And cbK.Checked = False And cbW.Checked = False And cbB.Checked = False Then
                writestr = writestr & "FEHLER: Keine IL-Angabe B/K/W" & vbNewLine
                proofLossingle = False
            End If
            'proof IL Länge-Minimum und Länge-Maximum
            If cbB.Checked And cbK.Checked Then
                writestr = writestr & "FEHLER: IL-B und IL-K zusammen nicht möglich" & vbNewLine
                proofLossingle = False
            End If
            ' B without K and with a minimum length below 7 m gives only a note.
            If cbB.Checked And cbK.Checked = False And CSng(ucbeLMin.Value) < 7 Then
                writestr = writestr & "HINWEIS: IL-B Länge-Minimum < 7 m" & vbNewLine
            End If
            ' Applies when K is ticked, or when W is ticked without B. A maximum length of 0 or
            ' less then produces a note.
            If cbK.Checked Or (cbB.Checked = False And cbW.Checked) Then
                If CSng(ucbeLMax.Value) <= 0 Then
                    writestr = writestr & "HINWEIS: IL-K/W Länge-Maximum <= 0" & vbNewLine
                End If
            End If
            ' Fires for B when the maximum length is in the range 0 < LMax <= 7. A maximum of
            ' exactly 7 therefore triggers it too.
            If cbB.Checked And CSng(ucbeLMax.Value) > 0 And CSng(ucbeLMax.Value) <= 7 Then
                writestr = writestr & "HINWEIS: IL-B Länge-Maximum < 7 m" & vbNewLine
            End If
            'proof IL Finanzen
            If CSng(ucbeVolmin.Value) > 0 Or CSng(ucbeVolmax.Value) > 0 Then
                If ucbEHBegr.Value Is DBNull.Value Then
                    writestr = writestr & "FEHLER: Fehlende Mengeneinheit für Volumenbegrenzung" & vbNewLine
                    proofLossingle = False
                ElseIf CInt(ucbEHBegr.Value) <= 0 Then
                    writestr = writestr & "FEHLER: Fehlende Mengeneinheit für Volumenbegrenzung" & vbNewLine
                    proofLossingle = False
                End If
            End If
            ' A maximum volume of 0 again means no upper bound. Example: min 5 and max 3 fails,
            ' while min 5 and max 0 passes.
            If CSng(ucbeVolmax.Value) > 0 And CSng(ucbeVolmin.Value) > CSng(ucbeVolmax.Value) Then
                writestr = writestr & "FEHLER: Minimum > Maximum bei Volumen" & vbNewLine
                proofLossingle = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region " handles "
    ''' <summary>
    ''' When price 1 is left empty or set to 0, its three grade fields are set to DBNull and its two
    ''' length fields to 0, so no leftover values stay tied to a zero price. Or evaluates both
    ''' sides, but CInt(Nothing) is 0, so an empty value causes no error here. The handlers for
    ''' prices 2 to 4 follow the same pattern with their own fields.
    ''' </summary>
    Private Sub ucbePr1_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr1.AfterExitEditMode
        If (IsNothing(ucbePr1.Value) Or CInt(ucbePr1.Value) = 0) Then
            ucbgut11.Value = DBNull.Value
            ucbgut12.Value = DBNull.Value
            ucbgut13.Value = DBNull.Value
            ucbelang11.Value = 0
            ucbelang12.Value = 0
        End If

    End Sub
    Private Sub ucbePr2_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr2.AfterExitEditMode
        If (IsNothing(ucbePr2.Value) Or CInt(ucbePr2.Value) = 0) Then
            ucbgut21.Value = DBNull.Value
            ucbgut22.Value = DBNull.Value
            ucbgut23.Value = DBNull.Value
            ucbelang21.Value = 0
            ucbelang22.Value = 0
        End If

    End Sub
    Private Sub ucbePr3_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr3.AfterExitEditMode
        If (IsNothing(ucbePr3.Value) Or CInt(ucbePr3.Value) = 0) Then
            ucbgut31.Value = DBNull.Value
            ucbgut32.Value = DBNull.Value
            ucbgut33.Value = DBNull.Value
            ucbelang31.Value = 0
            ucbelang32.Value = 0
        End If
    End Sub
    Private Sub ucbePr4_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr4.AfterExitEditMode
        If (IsNothing(ucbePr4.Value) Or CInt(ucbePr4.Value) = 0) Then
            ucbgut41.Value = DBNull.Value
            ucbgut42.Value = DBNull.Value
            ucbgut43.Value = DBNull.Value
            ucbelang41.Value = 0
            ucbelang42.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Each Leave handler below rejects text that IsNumeric cannot read as a number, which includes
    ''' an empty field, and puts the focus back into that field.
    ''' </summary>
    Private Sub ucbeLMax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeLMax.Leave
        If IsNumeric(ucbeLMax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeLMax.Focus()
        End If
    End Sub
    Private Sub ucbelang11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang11.Leave
        If IsNumeric(ucbelang11.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang11.Focus()
        End If
    End Sub
    Private Sub ucbelang12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang12.Leave
        If IsNumeric(ucbelang12.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang12.Focus()
        End If
    End Sub
    Private Sub ucbelang21_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang21.Leave
        If IsNumeric(ucbelang21.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang21.Focus()
        End If
    End Sub
    Private Sub ucbelang22_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang22.Leave
        If IsNumeric(ucbelang22.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang22.Focus()
        End If
    End Sub
    Private Sub ucbelang31_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang31.Leave
        If IsNumeric(ucbelang31.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang31.Focus()
        End If
    End Sub
    Private Sub ucbelang32_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang32.Leave
        If IsNumeric(ucbelang32.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang32.Focus()
        End If
    End Sub
    Private Sub ucbelang41_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang41.Leave
        If IsNumeric(ucbelang41.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang41.Focus()
        End If
    End Sub
    Private Sub ucbelang42_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang42.Leave
        If IsNumeric(ucbelang42.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang42.Focus()
        End If
    End Sub
    Private Sub ucbeLMin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeLMin.Leave
        If IsNumeric(ucbeLMin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeLMin.Focus()
        End If
    End Sub
    Private Sub ucbeMittmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeMittmax.Leave
        If IsNumeric(ucbeMittmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeMittmax.Focus()
        End If
    End Sub
    Private Sub ucbeMittmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeMittmin.Leave
        If IsNumeric(ucbeMittmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeMittmin.Focus()
        End If
    End Sub
    Private Sub ucbePr1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr1.Leave
        If IsNumeric(ucbePr1.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr1.Focus()
        End If
    End Sub
    Private Sub ucbePr2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr2.Leave
        If IsNumeric(ucbePr2.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr2.Focus()
        End If
    End Sub
    Private Sub ucbePr3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr3.Leave
        If IsNumeric(ucbePr3.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr3.Focus()
        End If
    End Sub
    Private Sub ucbePr4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr4.Leave
        If IsNumeric(ucbePr4.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbePr4.Focus()
        End If
    End Sub
    Private Sub ucbeueberm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeueberm.Leave
        If IsNumeric(ucbeueberm.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeueberm.Focus()
        End If
    End Sub
    Private Sub ucbeVolmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeVolmax.Leave
        If IsNumeric(ucbeVolmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeVolmax.Focus()
        End If
    End Sub
    Private Sub ucbeVolmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeVolmin.Leave
        If IsNumeric(ucbeVolmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeVolmin.Focus()
        End If
    End Sub
    Private Sub ucbeZopfmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeZopfmax.Leave
        If IsNumeric(ucbeZopfmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeZopfmax.Focus()
        End If
    End Sub
    Private Sub ucbeZopfmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeZopfmin.Leave
        If IsNumeric(ucbeZopfmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeZopfmin.Focus()
        End If
    End Sub
    Private Sub ucbeFussmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeFussmax.Leave
        If IsNumeric(ucbeFussmax.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeFussmax.Focus()
        End If
    End Sub
    Private Sub ucbeFussmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeFussmin.Leave
        If IsNumeric(ucbeFussmin.Text) = False Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeFussmin.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Validated on each base tab page stores the tab control's selected page in the shared field
    ''' tbpg1.
    ''' </summary>
    Private Sub tbpgbasadr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbpgbasadr.Validated
        tbpg1 = tbctrlstamm.SelectedTab
    End Sub

    Private Sub tbpgbaspreis_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbpgbaspreis.Validated
        tbpg1 = tbctrlstamm.SelectedTab
    End Sub

    Private Sub tbpgbassort_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbpgbassort.Validated
        tbpg1 = tbctrlstamm.SelectedTab
    End Sub

    Private Sub tbpgbasgut_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbpgbasgut.Validated
        tbpg1 = tbctrlstamm.SelectedTab
    End Sub

    ''' <summary>
    ''' Stores the selected page of the sorting tab control in a separate field, tbpg3.
    ''' </summary>
    Private Sub tbpgsortsorti_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbpgsortsorti.Validated
        tbpg3 = tbctrlsorti.SelectedTab

    End Sub
    ''' <summary>
    ''' Entering any of the three sorting groups sets blneditsort and disables the New button and
    ''' the sorting selector, so the current sorting cannot be switched during an edit.
    ''' </summary>
    Private Sub grpSorti_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpSorti.Enter
        blneditsort = True
        btnnewtbpgbassort.Enabled = False
        ucbSorti.Enabled = False
    End Sub
    Private Sub grpDefSort_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpDefSort.Enter
        blneditsort = True
        btnnewtbpgbassort.Enabled = False
        ucbSorti.Enabled = False
    End Sub
    Private Sub grpBem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpBem.Enter
        blneditsort = True
        btnnewtbpgbassort.Enabled = False
        ucbSorti.Enabled = False
    End Sub

#End Region

#Region " Behandlung Forstamt/Forstbetrieb "
    ''' <summary>
    ''' The band is told apart by its name as returned by ToString. Parent rows get a new key, and
    ''' child rows inherit their parent's key.
    ''' </summary>
    Private Sub ugrForst_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrForst.AfterRowInsert
        'Wert hochzählen
        If e.Row.Band.ToString = "Def1Forstamt" Then
            ' The new key is the value Lib_global.GetLast returns for IDHerkunft in Def1Forstamt,
            ' plus one. Example: 12 gives 13. The shared intlast is reset to 0 right after use.
            intlast = Lib_global.GetLast("IDHerkunft", "Def1Forstamt") + 1
            e.Row.Cells("IDHerkunft").Value = intlast
            intlast = 0

        ElseIf e.Row.Band.ToString = "ForstamtBetrieb" Then
            ' Copying the parent's IDHerkunft ties the new Betrieb row to the Forstamt row it was
            ' inserted under.
            e.Row.Cells("IDHerkunft").Value = e.Row.ParentRow.Cells("IDHerkunft").Value
        End If

    End Sub
    ''' <summary>
    ''' Deletes are written to the database right away, Def1Forstbetrieb first and then
    ''' Def1Forstamt, over the shared connection, which is opened when needed.
    ''' </summary>
    Private Sub ugrForst_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrForst.AfterRowsDeleted
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If
            daDef1Forstbetrieb.Update(dsStamm, "Def1Forstbetrieb")
            daDef1Forstamt.Update(dsStamm, "Def1Forstamt")

        Catch ex As Exception
            MsgBox(ex.Message)
            ' On failure, both tables drop their pending changes so the grid shows the last
            ' accepted data. If the first Update had already succeeded, its rows were accepted
            ' during that Update and are not rolled back.
            dsStamm.Tables("Def1Forstbetrieb").RejectChanges()
            dsStamm.Tables("Def1Forstamt").RejectChanges()
        End Try
    End Sub
    ''' <summary>
    ''' Every finished row edit is saved right away with the same table order and the same rollback
    ''' as for deletes.
    ''' </summary>
    Private Sub ugrForst_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ugrForst.AfterRowUpdate

        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If
            'Daten speichern
            daDef1Forstbetrieb.Update(dsStamm, "Def1Forstbetrieb")
            daDef1Forstamt.Update(dsStamm, "Def1Forstamt")


        Catch ex As Exception
            MsgBox(ex.Message)
            dsStamm.Tables("Def1Forstbetrieb").RejectChanges()
            dsStamm.Tables("Def1Forstamt").RejectChanges()
        End Try


    End Sub
    Private Sub btnExceltbpgbasadr_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnExceltbpgbasadr.Click

        Try

            ' Exports the grid to a fixed file name in the configured export folder. An existing
            ' file of that name is written over, and any error is only shown in a message box.
            UltraGridExcelExporter1.Export(Me.ugrForst, clsDB.strEXCELExportPath & "\Forstämter.xls")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub btnPrinttbpgbasadr_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPrinttbpgbasadr.Click

        Try
            With ugrForst
                ' A white background is set for the preview only.
                .DisplayLayout.Appearance.BackColor = System.Drawing.Color.White
                .PrintPreview()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' The Finally block resets the layout's whole Appearance, not just BackColor, and it
            ' runs even when the preview fails.
            With ugrForst
                .DisplayLayout.ResetAppearance()
            End With
        End Try
    End Sub

#End Region

End Class
