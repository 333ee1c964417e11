' Resets the entry controls and handles cancelling an edit on the form's tab pages. bleibimEdit
' asks the user to confirm. On Yes it clears blnedit, then reloads and re-enables whichever page
' tbpg1 names; for the later pages it first calls rechnefva when inteinkz is below that page's
' step number. clearBABHD restores defaults from fixed numbers and form-level fields such as
' inthoeheart and intschatz. The two event handlers reset ucbBHDBer whenever the BHD or
' ucbVertbreit changes, and rerun vertbreit(False) when ucbVertbreit is nonzero.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class formVork
    Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Puts the species and BHD entry controls back to defaults, so each new entry starts from the
    ''' same state: fixed numbers for BHD (10), heights (0), Formigkeit (10) and measuring height
    ''' (1.3), and the form-level int fields for the combo choices.
    ''' </summary>
    Private Sub clearBABHD()

        ucbBA.Value = Nothing
        lblBaumart.Text = Nothing
        lblBASch.Text = Nothing
        lblKollv.Text = "0"
        ucbKoll.Value = 0
        ucbHoeheart.Value = inthoeheart
        nudmBHD.Value = 10
        nudMHoehe.Value = 0
        nudSchaftl.Value = 0
        ucbEHSchaft.Value = intEHSchaft
        ucbHoehest.Value = inthoehest

        ucbFormigkeit.Value = 10

        ' The two branches differ only in nudAushieb, which is set to 1000 when ucbErh holds 3 and
        ' to 0 otherwise.
        If CInt(ucbErh.Value) = 3 Then
            ucbSchaetz.Value = intschatz
            nudAushieb.Value = 1000
            ucbEHAusH.Value = intEHAushieb
            ucbVertbreit.Value = intvertbreit
        Else
            ucbSchaetz.Value = intschatz
            nudAushieb.Value = 0
            ucbEHAusH.Value = intEHAushieb
            ucbVertbreit.Value = intvertbreit
        End If


        ucbBHDRund.Value = intBHDrund
        ucbBHDBer.Value = 0
        ucbMessh.Value = 1.3
    End Sub

    ''' <summary>
    ''' Returns True while the user keeps editing and False once they agree to cancel. The result is
    ''' preset to True, so every path except Yes leaves it at True.
    ''' </summary>
    Private Function bleibimEdit() As Boolean

        bleibimEdit = True
        strmessage = " Wollen Sie den Editiervorgang abbrechen ? "
        msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung")
        If msgbres = MsgBoxResult.Yes Then
            Cursor.Current = Cursors.WaitCursor
            blnedit = False
            bleibimEdit = False
            ' Picks the reload by the name of tbpg1, the page being edited, so only that page's
            ' grids and buttons are restored.
            Select Case tbpg1.Name.ToString
                Case "tbpgvorInfo"
                    loadInfo(ucbHiebID)
                    grpsort.Enabled = True
                    If rtbError.Visible Then rtbError.Hide()
                Case "tbpgvorBHD"
                    btnSavetbpgBHD.Enabled = True
                    btnNewtbpgBHD.Enabled = True
                    btnDeltbpgBHD.Enabled = True
                    btnDelBaKolltbpgBHD.Enabled = True
                    grpBA.Enabled = True
                    grpugr.Enabled = True
                    ' Lifts the add, delete and update locks on both grids of this page.
                    ugrBHDVert.DisplayLayout.Override.AllowAddNew = AllowAddNew.Yes
                    ugrBHDVert.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
                    ugrBHDVert.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True
                    ugrHoehe.DisplayLayout.Override.AllowAddNew = AllowAddNew.Yes
                    ugrHoehe.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
                    ugrHoehe.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True
                    If ugrBHDuH.Rows.Count > 0 Then ugrBHDuH.ActiveRow = ugrBHDuH.Rows(0)
                    loadBHDH()
                    FillBaKollInfo()
                Case "tbpgvorGut"
                    ' inteinkz records how far the calculation has run. With inteinkz 1,
                    ' rechnefva(1, 2) is called to bring it up to step 2. A False result only
                    ' reloads the BHD data and leaves the Select without choosing a Gut row.
                    If inteinkz < 2 Then
                        ProgressBar1.Show()
                        showprogress()
                        If rechnefva(inteinkz, 2) = False Then
                            loadBHDH()
                            ProgressBar1.Hide()
                            Exit Select
                        Else
                            ProgressBar1.Hide()
                        End If
                    End If
                    loadBHDH()
                    choosegut()
                    If ugrGutIL.Rows.Count > 0 Then ugrGutIL.ActiveRow = ugrGutIL.Rows(0)
                    If ugrGute.Rows.Count > 0 Then
                        ugrGute.ActiveRow = ugrGute.Rows(0)
                        ugrGute.PerformAction(UltraGridAction.ToggleCellSel)
                    End If
                Case "tbpgvorLos"
                    ' Same step check for step 3. On a False result only the Lose are reloaded,
                    ' and the buttons and groups below stay as they were.
                    If inteinkz < 3 Then
                        ProgressBar1.Show()
                        showprogress()
                        If rechnefva(inteinkz, 3) = False Then
                            loadLos()
                            ProgressBar1.Hide()
                            Exit Select
                        Else
                            ProgressBar1.Hide()
                        End If
                    End If
                    grpKennLos.Enabled = True
                    grpDefSort.Enabled = True

                    btnSavetbpgvorLos.Enabled = True
                    btnNewtbpgvorLos.Enabled = True
                    btnDeltbpgvorLos.Enabled = True
                    loadLos()
                    ucbVorSort.Show()
                    ucbBaLos.Enabled = False
                    ' With no Lose rows, the page switches into new-entry mode: lbllosNr shows 0,
                    ' ucbBaLos opens for input, new and delete are disabled, and the Select is
                    ' left.
                    If ugrLose.Rows.Count = 0 Then
                        clearsorti()
                        blnnewsorti = True
                        lbllosNr.Text = "0"
                        ucbBaLos.Enabled = True
                        btnNewtbpgvorLos.Enabled = False
                        btnDeltbpgvorLos.Enabled = False

                        Exit Select
                    End If

                    ' When no row is active the first one is taken, so ToggleCellSel and fillsorti
                    ' act on a defined row.
                    If IsNothing(ugrLose.ActiveRow) Then
                        ugrLose.ActiveRow = ugrLose.Rows(0)
                    End If
                    ugrLose.PerformAction(UltraGridAction.ToggleCellSel)
                    fillsorti()


                Case "tbpgvorPreis"
                    ProgressBar1.Show()

                    showprogress()
                    ' The progress bar is shown before this check here, so it appears even when no
                    ' calculation runs.
                    If inteinkz < 4 Then
                        If rechnefva(inteinkz, 4) = False Then
                            loadpreise()
                            showprogress()
                            setwzpreiseoptik(False)
                            ProgressBar1.Hide()
                            Exit Select
                        Else
                            showprogress()

                            'norm preis updaten schaftsnorm sind daraus nicht zu berechnen. In der berechnehva() funktion werden die preise aus preis_loses als Basis für innmod_ba_bart
                            'genommen. Ist da keiner drin, wird der preis aus modell_guete_bart(kein BHD bezug!) genommen. das is der errechnete normpreis mit auszugleichender Formigkeit.
                            'wäre er in preis_Loses drin, so wäre er zur vorberechnung korrekt, doch hat der nachtrag los neben neuem zms aus neudefinition des Loscodes auch dieses
                            'errechneten Normpreises, während die unterliegenden Sorts und preise nicht aktualisiert werden. ergo ein problem. der preis soll erst in der Nachtraglosberechna
                            'gebildet werden, und das bei einem Kunden, der waschechte Preise eingibt und nur die Vorkalkulation nutzt, noch lange nicht

                            If inteinkz < 5 Then updnormPreisenull
                            showprogress()
                            ' The form's caption decides the path. For Vorkalkulation, updateResM4
                            ' runs here and loadworkLos runs below. For any other caption, the two
                            ' Modell Guete inserts run for the selected ucbHiebID.
                            If Me.Text = "Vorkalkulation" Then
                                updateResM4()
                            Else
                                insertModellGueteAlle(ucbHiebID.Value)
                                insertModellGuetevonbis(ucbHiebID.Value)

                            End If
                            showprogress()
                        End If
                    End If

                    If Me.Text = "Vorkalkulation" Then
                        loadworkLos()
                    End If
                    showprogress()
                    loadpreise()
                    showprogress()
                    setwzpreiseoptik(False)
                    ProgressBar1.Hide()
                    Cursor.Current = Cursors.Default
                Case "tbpgvorArbeit"
                    ProgressBar1.Show()
                    showprogress()

                    ' The Teilarbeit grids are closed before any recalculation and are filled
                    ' again by loadTeilarbeit afterwards.
                    closeTAGrids()

                    If inteinkz < 5 Then
                        showprogress()
                        If rechnefva(inteinkz, 5) = False Then
                            loadTeilarbeit()
                            ProgressBar1.Hide()
                            Exit Select
                        End If

                    End If
                    loadTeilarbeit()
                    showprogress()
                    ' An intTAIndex of 0 or more refills that Teilarbeit entry; a negative value
                    ' starts a new one.
                    If intTAIndex >= 0 Then
                        fillTA(intTAIndex)
                    Else
                        setNewTA()
                    End If
                    ProgressBar1.Hide()
                    Cursor.Current = Cursors.Default

            End Select

            ' Runs after every case, including those left by Exit Select, so the progress bar is
            ' hidden and both grids are enabled again.
            ProgressBar1.Hide()
            ugrBHDuH.Enabled = True
            ugrLose.Enabled = True
        Else
            ' On No, the tab control is forced back to the page being edited, keeping the user in
            ' the edit.
            tbctrlVork.SelectedTab = tbpg1
        End If
        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' Decimal.Round with 0 digits rounds halves to even: 23.6 becomes 24, 24.5 becomes 24 and 25.5
    ''' becomes 26. The derived ucbBHDBer is then reset, and with a nonzero ucbVertbreit,
    ''' vertbreit(False) runs again on the rounded value.
    ''' </summary>
    Private Sub nudmBHD_Leave(sender As Object, e As System.EventArgs) Handles nudmBHD.Leave
        Me.nudmBHD.Value = System.Decimal.Round(Me.nudmBHD.Value, 0)
        ucbBHDBer.Value = 0
        If CInt(ucbVertbreit.Value) <> 0 Then
            Call vertbreit(False)
        End If
    End Sub

    ''' <summary>
    ''' Does the same reset as leaving nudmBHD. First, if nudmBHD has no value, it stops with a
    ''' prompt and returns focus to that field.
    ''' </summary>
    Private Sub ucbVertbreit_AfterCloseUp(sender As System.Object, e As System.EventArgs) Handles ucbVertbreit.AfterCloseUp
        ucbBHDBer.Value = 0
        If IsNothing(nudmBHD.Value) Then
            MsgBox("Bitte geben Sie einen BHD an!")
            nudmBHD.Focus()
            Exit Sub
        End If

        If CInt(ucbVertbreit.Value) <> 0 Then
            Call vertbreit(False)
        End If

    End Sub
End Class
