' Form logic for choosing, creating or copying a Hieb record and then walking through the
' calculation tabs. The year, Forstamt and FB pickers narrow the ucbHieb and ucbHiebID combos
' through Infragistics column filters. btnworkVork_Click checks the selection, inserts or copies a
' Hieb when blnnewHieb or blncopyHieb is set, and loads the tab data.
' tbctrlVork_SelectedIndexChanged compares the stored step marker inteinkz with the tab index and
' calls rechnefva to bring earlier steps up to date before a later tab is shown. The shared flags
' blnedit, blnnewHieb and blncopyHieb decide which path each handler takes.
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Access
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports libHESchaft

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves the form and re-enables the menu entry that opened it, chosen by the form caption.
    ''' While blnedit is set, bleibimEdit can cancel the close by returning True.
    ''' </summary>
    Private Sub btnZurVork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurVork.Click
        Try
            If blnedit Then
                If bleibimEdit() = True Then Exit Sub
            End If
            ' Calls setEinKZ with step 0 for the current HiebID before closing.
            setEinKZ(ucbHiebID.Value, 0)
            rtbError.Text = ""
            rtbError.Hide()
            blnproofsingle = True
            If Text = "Vorkalkulation" Then
                form1HE.VorkalkulationToolStripMenuItem.Enabled = True
            Else
                form1HE.ModelldefinitionToolStripMenuItem.Enabled = True
            End If

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This sits in Finally, so the new-Hieb flag is cleared on every exit path, including
            ' the early Exit Sub when bleibimEdit keeps the user in edit mode.
            If blnnewHieb Then blnnewHieb = False
        End Try
    End Sub
    ''' <summary>
    ''' Keeps one equality filter on the Jahr column of both Hieb combos. Old conditions are cleared
    ''' first so filters do not pile up with each keystroke. An empty box leaves the column
    ''' unfiltered, so every year is shown.
    ''' </summary>
    Private Sub txtJahr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJahr.TextChanged
        Try
            ucbHieb.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Clear()
            ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Clear()
            If Not String.IsNullOrEmpty(txtJahr.Text) Then
                ucbHieb.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Add(FilterComparisionOperator.Equals, txtJahr.Text)
                ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Add(FilterComparisionOperator.Equals, txtJahr.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A new Forstamt makes the earlier FB choice invalid, so both the IDHerkunft and IDFBNummer
    ''' filters are cleared and the Hieb texts are blanked before the new filter is set.
    ''' </summary>
    Private Sub ucbAdr_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbAdr.AfterCloseUp
        Try
            ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
            ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
            ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
            ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
            ucbHieb.Text = Nothing
            ucbHiebID.Text = Nothing

            ' If the drop-down closes with no active row, both combos stay unfiltered on
            ' IDHerkunft.
            If Not ucbAdr.ActiveRow Is Nothing Then
                ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(FilterComparisionOperator.Equals, ucbAdr.ActiveRow.Cells("IDHerkunft").Value)
                ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(FilterComparisionOperator.Equals, ucbAdr.ActiveRow.Cells("IDHerkunft").Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Filters both Hieb combos to the chosen FB. It also writes that row's IDHerkunft into ucbAdr,
    ''' so the Forstamt box always matches the FB that was picked.
    ''' </summary>
    Private Sub ucbFB_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbFB.AfterCloseUp
        Try
            ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
            ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
            If Not ucbFB.ActiveRow Is Nothing Then
                ucbAdr.Value = ucbFB.ActiveRow.Cells("IDHerkunft").Value
                ucbHieb.Text = Nothing
                ucbHiebID.Text = Nothing
                ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Add(FilterComparisionOperator.Equals, ucbFB.ActiveRow.Cells("IDFBNummer").Value)
                ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Add(FilterComparisionOperator.Equals, ucbFB.ActiveRow.Cells("IDFBNummer").Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enforces the order of choices: the user may not enter the FB box until a Forstamt value is
    ''' set, and focus is sent back to ucbAdr.
    ''' </summary>
    Private Sub ucbFB_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbFB.Enter
        If ucbAdr.Value Is Nothing Then
            MsgBox("Bitte wählen Sie zuerst ein Forstamt aus!")
            ucbAdr.Focus()
        End If
    End Sub
    Private Sub btnclearVork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclearVork.Click
        clearVork()
    End Sub
    ''' <summary>
    ''' Sends deletions from the grid to the database through daTeilarbeitFL, opening the shared
    ''' connection first if it is closed.
    ''' </summary>
    Private Sub ugrTeilarbeitFL_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            daTeilarbeitFL.Update(dsvork.Tables("VorflurTA"))
        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges rolls back every pending change in the VorflurTA table, not only the
            ' row that failed, so the grid goes back to the last state accepted by the database.
            dsvork.Tables("VorflurTA").RejectChanges()
        End Try
    End Sub
    ''' <summary>
    ''' Same save path as the delete handler, run after each edited row is committed. The cursor is
    ''' reset before the message box because the wait cursor may still be showing.
    ''' </summary>
    Private Sub ugrTeilarbeitFL_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs)
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            daTeilarbeitFL.Update(dsvork.Tables("VorflurTA"))
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            dsvork.Tables("VorflurTA").RejectChanges()
        End Try
    End Sub
    ''' <summary>
    ''' The BA pair below matches the TA handlers, but uses daBazu and the VorflurBA table.
    ''' </summary>
    Private Sub ugrBaumartFL_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            daBazu.Update(dsvork.Tables("VorflurBA"))
        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("VorflurBA").RejectChanges()
        End Try
    End Sub
    Private Sub ugrBaumartFL_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs)
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            daBazu.Update(dsvork.Tables("VorflurBA"))
        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("VorflurBA").RejectChanges()
        End Try
    End Sub
    ''' <summary>
    ''' Main entry into editing. It validates year, Forstamt and FB in that order, stopping at the
    ''' first one missing. Then it creates or copies a Hieb if asked, or requires an existing Hieb
    ''' and HiebID. Finally it loads the tab data. Every Exit Sub still passes through Finally,
    ''' which restores the cursor.
    ''' </summary>
    Private Sub btnworkVork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnworkVork.Click
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If String.IsNullOrEmpty(txtJahr.Text) Then
                MsgBox("Bitte geben Sie ein Forstwirtschaftsjahr ein!")
                Exit Sub
            ElseIf ucbAdr.Value Is Nothing Then
                MsgBox("Bitte wählen Sie ein Forstamt aus!")
                Exit Sub
            ElseIf ucbFB.Value Is Nothing Then
                MsgBox("Bitte wählen Sie eine Forstbehörde aus!")
                Exit Sub
            End If

            ' intlast is used as the ID of the Hieb being created, both for the INSERT and as the
            ' copy target.
            inthieb = intlast
            If blnnewHieb = True Or blncopyHieb = True Then
                If blnnewHieb = True Then
                    If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
                    ' OleDb binds "?" placeholders by position, not by name. The eight parameters
                    ' added below must keep the order Jahr, IDHerkunft, IDFBNummer, FaName,
                    ' FbName, Hieb, UID, Datenstand. The other values are joined into the text:
                    ' Variante is 1, Varinfo is empty, and WZKZ and M4_EnergieHolzFlag are
                    ' clsDB.intFalse.
                    strsql = "INSERT INTO M1HiebID (IDHieb, Jahr, IDHerkunft, IDFBNummer, " & _
                        "FaName, FbName, Hieb, Variante, " & _
                        "Varinfo,  IDKalkulationsart, DringID, NutzartID, M2_ErhebungsartID, " & _
                        "M2_StichprobeformID, M4_OptimierungsartID,  M4_SortierungsartID, StatusID, " & _
                        "UID, Datenstand, WZKZ, M4_EnergieHolzFlag, Modell )" & _
                        " SELECT  " & inthieb & ", ?, ?" & _
                        ", ?, ?,?, " & _
                        "?, 1,'', " & intKalk & ", " & intDring & _
                        ", " & intNutz & ", " & intErh & ", " & intStich & ", " & _
                        intOpt & ", " & intSort & ", " & intStatus & ", ?" & _
                        ",?," & clsDB.intFalse & "," & clsDB.intFalse & ","
                    ' The last column, Modell, is set to clsDB.intTrue only when the form runs as
                    ' Modelldefinition.
                    If Text = "Modelldefinition" Then
                        strsql = strsql & clsDB.intTrue
                    Else
                        strsql = strsql & clsDB.intFalse
                    End If

                    clsDB.sqlCommand = New System.Data.OleDb.OleDbCommand(strsql, clsDB.DBConnection1)
                    clsDB.sqlCommand.Parameters.AddWithValue("@Jahr", txtJahr.Text)
                    clsDB.sqlCommand.Parameters.AddWithValue("@IDHerkunft", ucbAdr.Value)
                    clsDB.sqlCommand.Parameters.AddWithValue("@IDFBNummer", ucbFB.Value)
                    clsDB.sqlCommand.Parameters.AddWithValue("@FaName", ucbAdr.Text)
                    clsDB.sqlCommand.Parameters.AddWithValue("@FbName", ucbFB.Text)
                    clsDB.sqlCommand.Parameters.AddWithValue("@Hieb", tbUceHiebErsatz.Text)
                    clsDB.sqlCommand.Parameters.AddWithValue("@UID", clsDB.strUSER)
                    clsDB.sqlCommand.Parameters.AddWithValue("@Datenstand", strDate)
                    clsDB.sqlCommand.ExecuteNonQuery()
                End If

                ' The copy runs after any insert, from intcopyhieb into intlast. If copyhieb
                ' returns False, the method stops before the UI switches to edit mode.
                If blncopyHieb Then
                    If Not copyhieb(intcopyhieb, intlast) Then
                        Exit Sub
                    End If
                End If
                btnSelVorK.Enabled = True
                btnclearVork.Enabled = True
                btnNewVork.Enabled = True
                btncopyVork.Enabled = True
                ' Only the Forstamt and FB filters are removed so the new Hieb shows up in the
                ' refilled combos. The Jahr filter set from txtJahr stays in place.
                ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
                ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
                ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
                ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
                txtIDHieb.Hide()
                ' The Hieb lists are refilled so the new or copied ID exists as a row before it is
                ' selected. Then the free-text box is swapped for the combo.
                daHiebID.Fill(dsvork, "IDHiebSel")
                ucbHiebID.Value = inthieb
                ucbHiebID.Enabled = True
                ucbHiebID.Show()
                tbUceHiebErsatz.Hide()
                tbUceHiebErsatz.Enabled = False
                daHieb.Fill(dsvork, "M1HiebSel")
                ' The Hieb number typed into tbUceHiebErsatz must parse as an integer. Otherwise
                ' Integer.Parse throws and the Catch shows its message.
                ucbHieb.Value = Integer.Parse(tbUceHiebErsatz.Text)
                ucbHieb.Enabled = True
                ucbHieb.Show()
                btnworkVork.Text = "   &bearbeiten"
                loadInfo(ucbHiebID)
            ElseIf ucbHieb.Value Is Nothing Then
                MsgBox("Bitte wählen Sie einen Hieb aus!")
                Exit Sub
            ElseIf ucbHiebID.Value Is Nothing Then
                MsgBox("Bitte wählen Sie eine HiebID aus!")
                Exit Sub
            End If
            ' In Modelldefinition mode, only Hiebs marked as models may be worked on. If cbModell
            ' is checked, it is locked so the flag cannot be changed during editing.
            If Text = "Modelldefinition" Then
                grpModell.Visible = True
                If cbModell.Checked = False Then
                    MsgBox("Bitte wählen Sie einen Modellhieb zur Bearbeitung aus!" & vbCrLf & vbCrLf & _
                        "Erläuterung: Sie haben einen Hieb, der nicht als Modellhieb gekennzeichnet ist, zur Bearbeitung " & _
                        "gewählt. Dies ist nicht möglich. Wenn Sie diesen Hieb als Modellhieb kennzeichnen und verwenden " & _
                        "wollen, müssen Sie ihn mit zuerst kopieren." & _
                        "Beachten Sie dabei: die neue Kopie erhält eigene neue (Modell-)Hieb-ID-Nummer.")
                    Exit Sub
                Else
                    cbModell.Enabled = False
                End If
            Else
                grpModell.Visible = False
            End If
            ' Everything after this point runs only when loadBHDH returns True. The address panel
            ' is then locked so the selection cannot change while the tabs are in use.
            If loadBHDH() Then
                pnlAdr.Enabled = False
                tbctrlVork.Enabled = True
                tbpgvorInfo.Enabled = True
                ' A freshly inserted Hieb starts in edit mode. A copied or existing Hieb does not.
                If blnnewHieb Then
                    blnedit = True
                Else
                    blnedit = False
                End If
                loadLos()

                loadpreise()
                setwzpreiseoptik(False)
                InitucbBauB()
                loadTeilarbeit()
                setEinKZ(ucbHiebID.Value, 0)
            End If
            btnSelVorK.Enabled = True
            blnfirstload = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Fills the key columns of a new grid row from the FB combo's active row. This needs
    ''' ucbFB.ActiveRow to be set when a row is added.
    ''' </summary>
    Private Sub ugrBaumartFL_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs)
        e.Row.Cells("IDADR").Value = ucbFB.ActiveRow.Cells("IDADR").Value
        e.Row.Cells("IDFlurst").Value = ucbFB.ActiveRow.Cells("IDFlurst").Value
    End Sub
    Private Sub ugrTeilarbeitFL_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs)
        e.Row.Cells("IDADR").Value = ucbFB.ActiveRow.Cells("IDADR").Value
        e.Row.Cells("IDFlurst").Value = ucbFB.ActiveRow.Cells("IDFlurst").Value
    End Sub
    ''' <summary>
    ''' While blnedit is set, no tab is loaded. Switching to any tab other than tbpg1 calls
    ''' bleibimEdit. Otherwise inteinkz is read for the current HiebID and decides whether rechnefva
    ''' must run before the tab opens.
    ''' </summary>
    Private Sub tbctrlVork_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbctrlVork.SelectedIndexChanged
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If blnedit Then
                If Not tbctrlVork.SelectedTab.Name = tbpg1.Name Then
                    bleibimEdit()
                End If
                Exit Sub
            End If
            inteinkz = seekEinKZ(ucbHiebID.Value)

            Select Case tbctrlVork.SelectedIndex
                ' Tab 0 only needs the info page enabled and the error box hidden.
                Case 0
                    If rtbError.Visible Then rtbError.Hide()
                    tbpgvorInfo.Enabled = True
                ' Tab 1 turns on add, delete and update in both grids and selects the first
                ' summary row if there is one. Model data is loaded only in Vorkalkulation mode.
                Case 1
                    btnSavetbpgBHD.Enabled = True
                    btnNewtbpgBHD.Enabled = True
                    btnDeltbpgBHD.Enabled = True
                    btnDelBaKolltbpgBHD.Enabled = True
                    grpBA.Enabled = True
                    grpugr.Enabled = True
                    ugrBHDVert.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
                    ugrBHDVert.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
                    ugrBHDVert.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True

                    ugrHoehe.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
                    ugrHoehe.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
                    ugrHoehe.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True
                    If ugrBHDuH.Rows.Count > 0 Then
                        ugrBHDuH.ActiveRow = ugrBHDuH.Rows(0)
                        ugrBHDuH.ActiveRow.Selected = True
                    End If
                    FillBaKollInfo()
                    If Text = "Vorkalkulation" Then loadModell()
                Case 2
                    ' Tab 2 needs the step marker to be at least 2. For example, with inteinkz = 1
                    ' this calls rechnefva(1, 2), then reloads BHD/height data. If rechnefva
                    ' returns False, the tab stays without the Gut data.
                    If inteinkz < 2 Then
                        ProgressBar1.Show()
                        showprogress()
                        If rechnefva(inteinkz, 2) = False Then
                            ProgressBar1.Hide()
                            Exit Sub
                        End If
                        loadBHDH()
                        ProgressBar1.Hide()
                    End If
                    choosegut()

                    If ugrGutIL.Rows.Count > 0 Then ugrGutIL.ActiveRow = ugrGutIL.Rows(0)
                    If ugrGute.Rows.Count > 0 Then
                        ugrGute.ActiveRow = ugrGute.Rows(0)
                        ugrGute.PerformAction(UltraWinGrid.UltraGridAction.ActivateCell)
                    End If

                Case 3
                    ' Tab 3 works the same way with target 3. If no Lose exist yet, the sort
                    ' fields are cleared and the page opens in new-entry mode with lot number 0.
                    ' New and Delete are disabled and no row is activated.
                    If inteinkz < 3 Then
                        ProgressBar1.Show()
                        showprogress()
                        If rechnefva(inteinkz, 3) = False Then
                            ProgressBar1.Hide()
                            Exit Sub
                        End If
                        ProgressBar1.Hide()
                    End If
                    grpKennLos.Enabled = True
                    grpDefSort.Enabled = True
                    btnSavetbpgvorLos.Enabled = True
                    btnNewtbpgvorLos.Enabled = True
                    btnDeltbpgvorLos.Enabled = True
                    ucbVorSort.Show()
                    ucbBaLos.Enabled = False
                    If ugrLose.Rows.Count = 0 Then
                        clearsorti()
                        blnnewsorti = True
                        lbllosNr.Text = "0"
                        ucbBaLos.Enabled = True
                        btnNewtbpgvorLos.Enabled = False
                        btnDeltbpgvorLos.Enabled = False
                        Exit Sub
                    End If
                    If IsNothing(ugrLose.ActiveRow) Then ugrLose.ActiveRow = ugrLose.Rows(0)
                    ugrLose.PerformAction(UltraWinGrid.UltraGridAction.ActivateCell)
                    fillsorti()
                Case 4
                    ProgressBar1.Show()
                    showprogress()
                    ' Tab 4 runs rechnefva only when inteinkz is below 4. If the calculation
                    ' fails, prices are still reloaded and shown before leaving.
                    If inteinkz < 4 Then
                        If rechnefva(inteinkz, 4) = False Then
                            loadpreise()

                            showprogress()
                            setwzpreiseoptik(False)
                            ProgressBar1.Hide()
                            Exit Sub
                        End If
                        showprogress()
                        If inteinkz < 5 Then
                            updnormPreisenull()
                        End If
                        showprogress()
                        ' After a successful calculation, results go to updateResM4 in
                        ' Vorkalkulation mode. Otherwise the model quality rows are inserted, and
                        ' InsertLosNegativModell is also called when the form is in
                        ' Modelldefinition mode.
                        If Text = "Vorkalkulation" Then
                            updateResM4()
                        Else
                            If Text = "Modelldefinition" Then
                                clsDB.InsertLosNegativModell(ucbHiebID.Value, cbEnergie.Checked)
                            End If
                            insertModellGueteAlle(ucbHiebID.Value)
                            insertModellGuetevonbis(ucbHiebID.Value)
                        End If
                        showprogress()
                    End If
                    loadworkLos()
                    showprogress()
                    loadpreise()
                    showprogress()
                    setwzpreiseoptik(False)
                    ProgressBar1.Hide()
                    Windows.Forms.Cursor.Current = Cursors.Default
                ' Tab 5 closes the TA grids first and recalculates up to step 5 if needed. If
                ' rechnefva fails, the TA data is still reloaded. After loading, it opens the TA
                ' at intTAIndex, or starts a new one when the index is negative.
                Case 5
                    ProgressBar1.Show()
                    showprogress()
                    closeTAGrids()
                    If inteinkz < 5 Then
                        showprogress()
                        If rechnefva(inteinkz, 5) = False Then
                            InitucbBauB()
                            loadTeilarbeit()
                            ProgressBar1.Hide()
                            Exit Sub
                        End If
                    End If
                    InitucbBauB()

                    loadTeilarbeit()
                    showprogress()
                    If intTAIndex >= 0 Then
                        fillTA(intTAIndex)
                    Else
                        setNewTA()
                    End If
                    ProgressBar1.Hide()
                    Windows.Forms.Cursor.Current = Cursors.Default
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Reset here too, because the Exit Sub paths inside the cases skip the hide and cursor
            ' calls at the end of those cases.
            ProgressBar1.Hide()
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
