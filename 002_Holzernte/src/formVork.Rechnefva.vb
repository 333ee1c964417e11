' Advances the selected ucbHiebID record through a chain of numbered stages, one per tab page,
' until a target stage is reached or a stage fails. The form field inteinkz holds the current
' stage and is shared with the rest of the form. Each stage validates its tab's input and, only
' when the window title is "Vorkalkulation", runs that stage's calculation, which returns an error
' text. On failure the text is added to writestr, the stage's tab is selected and the loop stops.
' On success the next stage number goes to setEinKZ and inteinkz moves forward, and rtbError
' finally shows or hides writestr.
Imports System.Data.OleDb
Imports libHESchaft.Eingabe
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only if every stage from the current inteinkz up to, but not including,
    ''' inttabpage passed. The intrechneinkz argument is overwritten with inteinkz on each pass
    ''' before it is read.
    ''' </summary>
    Private Function rechnefva(ByVal intrechneinkz As Integer, ByVal inttabpage As Integer) As Boolean
        ' Stays True until a validation, a calculation or an exception fails, and it also controls
        ' the loop.
        Dim blnerfolg As Boolean = True
        Try
            ' Example: inteinkz = 2 and inttabpage = 4 runs case 2 (inteinkz becomes 3), then case
            ' 3 (inteinkz becomes 4), and then the loop ends, so stage 4 itself is not run. If
            ' inteinkz already equals inttabpage, no stage runs, but the message handling below
            ' still runs.
            While Not inteinkz = inttabpage And blnerfolg = True
                intrechneinkz = inteinkz
                ' Each case N validates tab page N and, on success, moves to N+1. Stage 6 is the
                ' end state and leaves the loop.
                Select Case intrechneinkz
                    Case 6
                        Exit While
                    ' Stage 0 only moves on to 1, without calling setEinKZ.
                    Case 0
                        inteinkz = 1
                    Case 1
                        showprogress()
                        'Teilgebiet Baumholz
                        If Not proofBHD() Then
                            ' The failing stage's tab is selected, so the user lands on the page
                            ' whose input needs correcting.
                            tbctrlVork.SelectedTab = tbctrlVork.TabPages(1)
                            blnerfolg = False
                        Else
                            showprogress()
                            '===========================================================================================
                            Dim Ergebnis As String = String.Empty
                            ' In any other window title no calculation runs, Ergebnis stays empty,
                            ' and the stage counts as passed once validation succeeds.
                            If Me.Text = "Vorkalkulation" Then
                                Ergebnis = StartmodM2(ucbHiebID.Value)
                                If Not Ergebnis = String.Empty Then
                                    writestr = writestr & vbNewLine & Ergebnis
                                    tbctrlVork.SelectedTab = tbctrlVork.TabPages(1)
                                    blnerfolg = False
                                End If
                            End If
                            ' An empty result means the calculation reported nothing. Only then is
                            ' the next stage recorded, so a failed stage keeps its number and is
                            ' retried on the next call.
                            If Ergebnis = String.Empty Then
                                ' ========================================================
                                setEinKZ(ucbHiebID.Value, 2)
                                inteinkz = 2
                            End If
                            '=============================================================================================
                        End If
                        showprogress()
                    Case 2
                        showprogress()
                        If Not proofGut() Then
                            tbctrlVork.SelectedTab = tbctrlVork.TabPages(2)
                            ' blnproofsingle records whether the most recent single-tab validation
                            ' passed. It is set again on each branch of stages 2 to 4.
                            blnproofsingle = False
                            blnerfolg = False
                        Else
                            showprogress()
                            blnproofsingle = True
                            '===========================================================================================
                            Dim Ergebnis As String = String.Empty
                            If Me.Text = "Vorkalkulation" Then
                                Ergebnis = StartmodM3(ucbHiebID.Value)
                                If Not Ergebnis = String.Empty Then
                                    writestr = writestr & vbNewLine & Ergebnis
                                    tbctrlVork.SelectedTab = tbctrlVork.TabPages(2)
                                    blnerfolg = False
                                End If
                            End If
                            If Ergebnis = String.Empty Then
                                ' ========================================================
                                setEinKZ(ucbHiebID.Value, 3)
                                inteinkz = 3
                                showprogress()
                            End If
                            '=============================================================================================
                        End If
                    Case 3
                        showprogress()
                        ' Before proofLos checks the lots tab, its detail fields must reflect the
                        ' grid. With no lot rows they are cleared and prepared for a new entry
                        ' (number "0", new/delete buttons disabled). Otherwise the first row in
                        ' the active row's group is selected and its values are filled in.
                        If ugrLose.Rows.Count = 0 Then
                            showprogress()
                            clearsorti()
                            blnnewsorti = True
                            lbllosNr.Text = "0"
                            ucbBaLos.Enabled = True
                            btnNewtbpgvorLos.Enabled = False
                            btnDeltbpgvorLos.Enabled = False
                        Else
                            blnnewsorti = False
                            ' PerformAction works from the active row, so one is set to the first
                            ' row if none is active.
                            If IsNothing(ugrLose.ActiveRow) Then
                                ugrLose.ActiveRow = ugrLose.Rows(0)
                            End If
                            ugrLose.PerformAction(UltraGridAction.FirstRowInGroup)
                            fillsorti()
                        End If
                        showprogress()
                        If Not proofLos(ucbHiebID.Value) Then
                            tbctrlVork.SelectedTab = tbctrlVork.TabPages(3)
                            blnerfolg = False
                            blnproofsingle = False
                        Else
                            showprogress()
                            blnproofsingle = True
                            '===========================================================================================
                            Dim Ergebnis As String = String.Empty
                            If Me.Text = "Vorkalkulation" Then
                                ' The two boolean flags passed to StartM4 are specific to this
                                ' stage's call.
                                Ergebnis = StartM4(ucbHiebID.Value, False, True)
                                If Not Ergebnis = String.Empty Then
                                    writestr = writestr & vbNewLine & Ergebnis
                                    tbctrlVork.SelectedTab = tbctrlVork.TabPages(3)
                                    blnerfolg = False
                                End If
                            End If
                            If Me.Text = "Modelldefinition" Then
                            End If
                            If Ergebnis = String.Empty Then
                                ' ========================================================
                                showprogress()
                                setEinKZ(ucbHiebID.Value, 4)
                                inteinkz = 4
                            End If
                            '=============================================================================================
                        End If
                        showprogress()
                    Case 4
                        showprogress()
                        'Teilgebiet Preise
                        If Not proofPreise() Then
                            tbctrlVork.SelectedTab = tbctrlVork.TabPages(4)
                            blnerfolg = False
                            blnproofsingle = False
                        Else
                            showprogress()
                            blnproofsingle = True
                            '===========================================================================================
                            Dim Ergebnis As String = String.Empty
                            If Me.Text = "Vorkalkulation" Then
                                Ergebnis = StartM5(ucbHiebID.Value)
                                If Not Ergebnis = String.Empty Then
                                    writestr = writestr & vbNewLine & Ergebnis
                                    tbctrlVork.SelectedTab = tbctrlVork.TabPages(4)
                                    blnerfolg = False
                                End If
                            End If
                            If Ergebnis = String.Empty Then
                                ' ========================================================
                                setEinKZ(ucbHiebID.Value, 5)
                                inteinkz = 5
                            End If
                            '=============================================================================================
                        End If
                        showprogress()
                    Case 5
                        showprogress()
                        '===========================================================================================
                        Dim M6 As New clsM6(True, True)
                        If Me.Text = "Vorkalkulation" Then M6.StartM6(ucbHiebID.Value)
                        setEinKZ(ucbHiebID.Value, 6)
                        inteinkz = 6
                        '=============================================================================================
                End Select
            End While
            ' On failure the collected messages in writestr are shown in rtbError.
            If blnerfolg = False Then
                rtbError.Show()
                rtbError.Text = writestr
            Else
                ' On success, writestr is still shown when it contains notes ("HINWEIS" or
                ' "Hinweise"). The closing lines are added only once, because later calls find
                ' "BERECHNUNGEN" already present. The "BERECHNUNGEN" line itself is only added in
                ' the "Vorkalkulation" title.
                If writestr.Contains("HINWEIS") Or writestr.Contains("Hinweise") Then
                    If Not writestr.Contains("BERECHNUNGEN") Then
                        If Me.Text = "Vorkalkulation" Then
                            writestr = writestr & vbNewLine & "BERECHNUNGEN wurden durchgeführt!"
                        End If
                        writestr = writestr & vbNewLine & "Sie können trotz der Hinweise weiterarbeiten!"
                    End If
                    rtbError.Show()
                    rtbError.Text = writestr
                Else
                    ' With no notes and no failure, the box is emptied and hidden.
                    rtbError.Text = ""
                    rtbError.Hide()
                End If
            End If
        Catch ex As Exception
            ' An exception in any stage stops the loop and returns False. rtbError is left as it
            ' was, and only a message box reports the error.
            blnerfolg = False
            MsgBox(ex.Message)
        End Try
        ' A False result means inteinkz still holds the stage that failed, or the stage that was
        ' running when an exception occurred.
        Return blnerfolg
    End Function
End Class
