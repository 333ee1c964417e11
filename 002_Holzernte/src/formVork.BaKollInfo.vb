' Loads the row selected in the ugrBHDuH grid into the editing controls, and resets them to
' defaults when that grid is empty. Empty or DBNull cells fall back to the form-level int… fields.
' FillBaKollInfo also filters ugrBHDVert and ugrHoehe to the selected IDBA/IDKollektiv pair and
' decides whether grpvorb is visible. Changing the selection in ugrBHDuH clears blnnewBHD and
' refills through FillBaKollInfo. Loading ucbHoeheart fires its ValueChanged handler, which shows
' or hides the height inputs. btnSelVorK returns to the first tab and reloads the Hieb tables,
' restoring the previous selection by row index.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    Private Sub FillBaKollInfo()
        Try
            ' Filters on both grids are cleared first, so the conditions added near the end
            ' replace the old ones instead of piling up. In the empty-grid branch both grids stay
            ' unfiltered and hidden.
            ugrBHDVert.DisplayLayout.Bands(0).ColumnFilters("IDBA").FilterConditions.Clear()
            ugrBHDVert.DisplayLayout.Bands(0).ColumnFilters("IDKollektiv").FilterConditions.Clear()
            ugrHoehe.DisplayLayout.Bands(0).ColumnFilters("IDBA").FilterConditions.Clear()
            ugrHoehe.DisplayLayout.Bands(0).ColumnFilters("IDKollektiv").FilterConditions.Clear()
            ' ucbSchaetz and its label can only be edited when ucbErh is 3; every other value
            ' disables them.
            If CInt(ucbErh.Value) = 3 Then
                lblSchatz.Enabled = True
                ucbSchaetz.Enabled = True
            Else
                lblSchatz.Enabled = False
                ucbSchaetz.Enabled = False
            End If
            ' With no rows there is nothing to load, so the form switches to new-entry mode.
            ' Numeric inputs get fixed starting values (nudmBHD 10, ucbFormigkeit 10, the rest 0),
            ' and combo boxes get the form-level defaults.
            If ugrBHDuH.Rows.Count = 0 Then
                ucbHoeheart.Value = inthoeheart
                nudmBHD.Value = 10
                nudMHoehe.Value = 0
                nudSchaftl.Value = 0
                ucbEHSchaft.Value = intEHSchaft
                ucbHoehest.Value = inthoehest
                ucbFormigkeit.Value = 10
                ucbSchaetz.Value = intschatz
                nudAushieb.Value = 0
                ucbEHAusH.Value = intEHAushieb
                ucbVertbreit.Value = intvertbreit
                ucbBHDRund.Value = intBHDrund
                ' grpvorb ends up disabled in this branch. It stays visible only when the form's
                ' Text is "Modelldefinition".
                grpvorb.Enabled = False
                grpvorb.Show()
                If Text = "Modelldefinition" Then
                    grpvorb.Show()
                Else
                    grpvorb.Hide()
                End If
                ' blnnewBHD marks new-entry mode. ugrBHDuH_AfterSelectChange resets it before
                ' refilling from a selected row.
                blnnewBHD = True
                ' The grid is locked and the label captions are swapped for the ucbBA/ucbKoll
                ' combos, so the user picks a species and collective for the new entry.
                ugrBHDuH.Enabled = False
                lblBaumart.Hide()
                ucbBA.Show()
                ucbBA.Enabled = True
                lblKollv.Hide()
                ucbKoll.Show()
                ucbKoll.Enabled = True
                ugrHoehe.Hide()
                clearBABHD()
                ugrBHDVert.Hide()
                btnNewtbpgBHD.Enabled = False
                btnDeltbpgBHD.Enabled = False
                btnDelBaKolltbpgBHD.Enabled = False
                ' Focus moves to ucbBA only when the tab at index 1 is the selected one.
                If tbctrlVork.SelectedIndex = 1 Then
                    ucbBA.Select()
                End If
            Else

                ' This branch reads ugrBHDuH.ActiveRow throughout. If no row is active, the
                ' resulting exception is caught at the end and shown in a message box.
                ucbBA.Value = ugrBHDuH.ActiveRow.Cells("IDBA").Value
                lblBaumart.Text = ugrBHDuH.ActiveRow.Cells("IDBA").Text
                lblBASch.Text = ugrBHDuH.ActiveRow.Cells("IDBA").Text
                lblKollv.Text = ugrBHDuH.ActiveRow.Cells("IDKollektiv").Text
                ucbKoll.Value = ugrBHDuH.ActiveRow.Cells("IDKollektiv").Value
                ' Cells are tested for both Nothing and DBNull; either case uses the form-level
                ' default inthoeheart. Setting ucbHoeheart also runs ucbHoeheart_ValueChanged,
                ' which is why ucbHoehest is assigned only afterwards.
                If IsNothing(ugrBHDuH.ActiveRow.Cells("HoehenartID").Value) OrElse ugrBHDuH.ActiveRow.Cells("HoehenartID").Value Is System.DBNull.Value Then
                    ucbHoeheart.Value = inthoeheart
                Else
                    ucbHoeheart.Value = ugrBHDuH.ActiveRow.Cells("HoehenartID").Value
                End If
                ' Only DBNull is checked here; an empty diameter loads as 10, matching the
                ' new-entry default.
                If ugrBHDuH.ActiveRow.Cells("mBHD_cmmR").Value Is System.DBNull.Value Then
                    nudmBHD.Value = 10
                Else
                    nudmBHD.Value = ugrBHDuH.ActiveRow.Cells("mBHD_cmmR").Value
                End If
                If ugrBHDuH.ActiveRow.Cells("mHoehe_m").Value Is System.DBNull.Value Then
                    nudMHoehe.Value = 0
                Else
                    nudMHoehe.Value = ugrBHDuH.ActiveRow.Cells("mHoehe_m").Value
                End If
                If ugrBHDuH.ActiveRow.Cells("SLaenge").Value Is System.DBNull.Value Then
                    nudSchaftl.Value = 0
                Else
                    nudSchaftl.Value = ugrBHDuH.ActiveRow.Cells("SLaenge").Value
                End If
                If IsNothing(ugrBHDuH.ActiveRow.Cells("EinheitSLID").Value) OrElse ugrBHDuH.ActiveRow.Cells("EinheitSLID").Value Is System.DBNull.Value Then
                    ' With no stored unit, the default depends on the Krone cell of the row active
                    ' in ucbBA: a Krone of 0 gives unit 0, anything else gives intEHSchaft.
                    If CInt(ucbBA.ActiveRow.Cells("Krone").Value) = 0 Then
                        ucbEHSchaft.Value = 0
                    Else
                        ucbEHSchaft.Value = intEHSchaft
                    End If
                Else
                    ucbEHSchaft.Value = ugrBHDuH.ActiveRow.Cells("EinheitSLID").Value
                End If
                ' Overrides whatever ucbHoeheart_ValueChanged set. A stored stage of 0 combined
                ' with Hoehenart 2 becomes inthoehest; otherwise the stored value is loaded. And
                ' evaluates both CInt calls, so a DBNull HStufeID throws and lands in the Catch.
                If CInt(ugrBHDuH.ActiveRow.Cells("HStufeID").Value) = 0 And CInt(ucbHoeheart.Value) = 2 Then
                    ucbHoehest.Value = inthoehest
                Else
                    ucbHoehest.Value = ugrBHDuH.ActiveRow.Cells("HStufeID").Value
                End If
                ' With no stored form stage, the species default is read from IniM0Formigkeit over
                ' the shared clsDB connection. The connection is opened only if closed and is left
                ' open afterwards.
                If IsNothing(ugrBHDuH.ActiveRow.Cells("FStufeID").Value) OrElse ugrBHDuH.ActiveRow.Cells("FStufeID").Value Is System.DBNull.Value Then
                    If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
                    Lib_global.strsql = " SELECT IDBA, IDFormigkeit" & " FROM IniM0Formigkeit WHERE IDBA = ?"
                    clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)
                    ' OleDb binds parameters by position to the ?, so the "@IDBA" name is only a
                    ' label.
                    clsDB.sqlCommand.Parameters.AddWithValue("@IDBA", ucbBA.Value)
                    clsDB.reader = clsDB.sqlCommand.ExecuteReader
                    ' Only the first returned row is used, taking IDFormigkeit at ordinal 1. If no
                    ' row matches, ucbFormigkeit keeps the value it already had.
                    If clsDB.reader.HasRows Then
                        clsDB.reader.Read()
                        ucbFormigkeit.Value = clsDB.reader.GetValue(1)
                    End If
                    clsDB.reader.Close()
                Else
                    ucbFormigkeit.Value = ugrBHDuH.ActiveRow.Cells("FStufeID").Value
                End If
                If IsNothing(ugrBHDuH.ActiveRow.Cells("SchaetzartID").Value) OrElse ugrBHDuH.ActiveRow.Cells("SchaetzartID").Value Is System.DBNull.Value Then
                    ucbSchaetz.Value = intschatz
                Else
                    ucbSchaetz.Value = ugrBHDuH.ActiveRow.Cells("SchaetzartID").Value
                End If
                If ugrBHDuH.ActiveRow.Cells("Aushieb").Value Is System.DBNull.Value Then
                    nudAushieb.Value = 0
                Else
                    nudAushieb.Value = ugrBHDuH.ActiveRow.Cells("Aushieb").Value
                End If
                If IsNothing(ugrBHDuH.ActiveRow.Cells("EinheitAushiebID").Value) OrElse ugrBHDuH.ActiveRow.Cells("EinheitAushiebID").Value Is System.DBNull.Value Then
                    ucbEHAusH.Value = intEHAushieb
                Else
                    ucbEHAusH.Value = ugrBHDuH.ActiveRow.Cells("EinheitAushiebID").Value
                End If
                If IsNothing(ugrBHDuH.ActiveRow.Cells("VerteilungsbreiteID").Value) OrElse ugrBHDuH.ActiveRow.Cells("VerteilungsbreiteID").Value Is System.DBNull.Value Then
                    ucbVertbreit.Value = intvertbreit
                Else
                    ' For ucbErh 3, a stored Verteilungsbreite of 0 is treated as missing and
                    ' replaced by intvertbreit.
                    If CInt(ucbErh.Value) = 3 And CInt(ugrBHDuH.ActiveRow.Cells("VerteilungsbreiteID").Value) = 0 Then
                        ucbVertbreit.Value = intvertbreit
                    Else
                        ucbVertbreit.Value = ugrBHDuH.ActiveRow.Cells("VerteilungsbreiteID").Value
                    End If
                End If
                If IsNothing(ugrBHDuH.ActiveRow.Cells("BHDAbrundenID").Value) OrElse ugrBHDuH.ActiveRow.Cells("BHDAbrundenID").Value Is System.DBNull.Value Then
                    ucbBHDRund.Value = intBHDrund
                Else
                    ucbBHDRund.Value = ugrBHDuH.ActiveRow.Cells("BHDAbrundenID").Value
                End If
                ' A KurvenNr of DBNull or 0 means no curve: ucbBHDBer is set to 0, and
                ' vertbreit(False) runs only for ucbErh 3. Any other number calls vertbreit(True)
                ' first and then shows the BHDVonBis text in ucbBHDBer.
                If ugrBHDuH.ActiveRow.Cells("KurvenNr").Value Is System.DBNull.Value Then
                    ucbBHDBer.Value = 0
                    If CInt(ucbErh.Value) = 3 Then
                        vertbreit(False)
                    End If

                ElseIf CInt(ugrBHDuH.ActiveRow.Cells("KurvenNr").Value) = 0 Then
                    ucbBHDBer.Value = 0
                    If CInt(ucbErh.Value) = 3 Then
                        vertbreit(False)
                    End If
                Else
                    vertbreit(True)
                    ucbBHDBer.Text = ugrBHDuH.ActiveRow.Cells("BHDVonBis").Value
                End If
                ' MessHoehe_m is assigned as stored, without a DBNull fallback.
                ucbMessh.Value = ugrBHDuH.ActiveRow.Cells("MessHoehe_m").Value
                lblBHDvon.Text = ugrBHDuH.ActiveRow.Cells("BHDVon").Text
                lblBHDbis.Text = ugrBHDuH.ActiveRow.Cells("BHDBis").Text
                ' EKluppe is used directly as a Boolean; True always hides grpvorb here.
                If ugrBHDuH.ActiveRow.Cells("EKluppe").Value Then
                    grpvorb.Hide()
                Else

                    ' Shows grpvorb only when ucbErh is not 3, ucbSchaetz is not 2 and Text is not
                    ' "Modelldefinition". The filtered-row check further down sets visibility
                    ' again, and its result is the one that remains.
                    If Not CInt(ucbErh.Value) = 3 And Not CInt(ucbSchaetz.Value) = 2 Then

                        grpvorb.Show()
                        If Text = "Modelldefinition" Then
                            grpvorb.Hide()
                        Else
                            grpvorb.Show()
                        End If

                    Else
                        grpvorb.Hide()
                    End If
                End If
                ' A Krone of 0 for the selected species hides and disables the Schaft inputs and
                ' hides the AstfreieSL_m column. Any other value brings them back.
                If CInt(ucbBA.ActiveRow.Cells("Krone").Value) = 0 Then
                    lblSchaft.Hide()
                    nudSchaftl.Hide()
                    ucbEHSchaft.Hide()
                    lblSchaft.Enabled = False
                    nudSchaftl.Enabled = False
                    ucbEHSchaft.Enabled = False
                    ugrBHDVert.DisplayLayout.Bands(0).Columns("AstfreieSL_m").Hidden = True
                Else
                    lblSchaft.Show()
                    nudSchaftl.Show()
                    ucbEHSchaft.Show()
                    lblSchaft.Enabled = True
                    nudSchaftl.Enabled = True
                    ucbEHSchaft.Enabled = True
                    ugrBHDVert.DisplayLayout.Bands(0).Columns("AstfreieSL_m").Hidden = False
                End If
                ' Equals conditions on IDBA and IDKollektiv limit both grids to rows of the active
                ' combination.
                ugrBHDVert.DisplayLayout.Bands(0).ColumnFilters("IDBA").FilterConditions.Add(FilterComparisionOperator.Equals, ugrBHDuH.ActiveRow.Cells("IDBA").Value)
                ugrBHDVert.DisplayLayout.Bands(0).ColumnFilters("IDKollektiv").FilterConditions.Add(FilterComparisionOperator.Equals, ugrBHDuH.ActiveRow.Cells("IDKollektiv").Value)
                ugrHoehe.DisplayLayout.Bands(0).ColumnFilters("IDBA").FilterConditions.Add(FilterComparisionOperator.Equals, ugrBHDuH.ActiveRow.Cells("IDBA").Value)
                ugrHoehe.DisplayLayout.Bands(0).ColumnFilters("IDKollektiv").FilterConditions.Add(FilterComparisionOperator.Equals, ugrBHDuH.ActiveRow.Cells("IDKollektiv").Value)
                ' FilteredInRowCount 0 means no distribution rows exist yet for this pair. grpvorb
                ' is then offered (enabled and shown) unless Text is "Modelldefinition". Once rows
                ' exist it is hidden and disabled.
                If ugrBHDVert.Rows.FilteredInRowCount = 0 Then
                    If Text = "Modelldefinition" Then
                        grpvorb.Enabled = False
                        grpvorb.Hide()
                    Else
                        grpvorb.Enabled = True
                        grpvorb.Show()
                    End If
                Else
                    grpvorb.Enabled = False
                    grpvorb.Hide()
                End If
                ' Called last so it sees the fully loaded control values.
                setSchaetzDisplay()
            End If
        Catch ex As Exception
            ' Any failure only shows its message; controls filled before the failure keep their
            ' new values.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnSelVorK_Click(sender As Object, e As EventArgs) Handles btnSelVorK.Click

        ' The selected index is saved before the tables are reloaded, because Fill rebuilds the
        ' rows of ucbHiebID.
        If Not ucbHiebID.ActiveRow Is Nothing Then introw = ucbHiebID.ActiveRow.Index
        If blnedit = True Then
            ' If bleibimEdit returns True the form stays as it is. Otherwise, and whenever blnedit
            ' is False, the same reset runs: errors cleared, first tab selected, pnlAdr enabled
            ' and the tab control locked.
            If bleibimEdit() = True Then
            Else
                rtbError.Text = ""
                rtbError.Hide()
                blnproofsingle = True
                tbpgvorInfo.Focus()
                tbctrlVork.SelectedTab = tbctrlVork.TabPages(0)
                pnlAdr.Enabled = True
                tbctrlVork.Enabled = False
            End If
        Else
            rtbError.Text = ""
            rtbError.Hide()
            blnproofsingle = True
            tbpgvorInfo.Focus()
            tbctrlVork.SelectedTab = tbctrlVork.TabPages(0)
            pnlAdr.Enabled = True
            tbctrlVork.Enabled = False
        End If
        ' Each table is cleared before Fill, so it holds only the freshly loaded rows.
        dsvork.Tables("IDHiebsel").Clear()
        daHiebID.Fill(dsvork, "IDHiebSel")
        dsvork.Tables("M1HiebSel").Clear()
        daHieb.Fill(dsvork, "M1HiebSel")
        ' After a new or copied Hieb both flags are cleared and nothing is reselected. Otherwise
        ' the row at the saved index is reselected, which assumes the reloaded rows keep their
        ' order and count.
        If blnnewHieb = True Or blncopyHieb = True Then
            blncopyHieb = False
            blnnewHieb = False
        Else
            ucbHiebID.ActiveRow = ucbHiebID.Rows(introw)
            ucbHieb.Value = ucbHiebID.ActiveRow.Cells("Hieb").Value
        End If
    End Sub
    Private Sub ugrBHDuH_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles ugrBHDuH.AfterSelectChange
        ' Selecting an existing row ends new-entry mode before the controls are refilled from it.
        If blnnewBHD = True Then blnnewBHD = False
        FillBaKollInfo()
    End Sub
    Private Sub ucbHoeheart_ValueChanged(sender As Object, e As EventArgs) Handles ucbHoeheart.ValueChanged
        Try
            ' Each Hoehenart value decides which height input is visible. 1 and 4 show ugrHoehe
            ' with different captions, 3 shows the nudMHoehe input, and only 2 enables ucbHoehest;
            ' 0 and unknown values hide everything. A Nothing value converts to 0 through CInt.
            Select Case CInt(ucbHoeheart.Value)
                Case 0
                    ucbHoehest.Enabled = False
                    ucbHoehest.Value = 0
                    lblMHoehe.Hide()
                    nudMHoehe.Hide()
                    ugrHoehe.Hide()
                Case 1
                    ucbHoehest.Enabled = False
                    ucbHoehest.Value = 0
                    lblMHoehe.Hide()
                    nudMHoehe.Hide()
                    ugrHoehe.Text = "Höhen :"
                    ugrHoehe.Show()
                Case 2
                    ucbHoehest.Enabled = True
                    ' Keeps an already chosen nonzero stage and replaces Nothing or 0 with
                    ' inthoehest. Or evaluates both sides, and CInt(Nothing) yields 0.
                    If IsNothing(ucbHoehest.Value) Or CInt(ucbHoehest.Value) = 0 Then ucbHoehest.Value = inthoehest
                    lblMHoehe.Hide()
                    nudMHoehe.Hide()
                    ugrHoehe.Hide()
                Case 3
                    ucbHoehest.Enabled = False
                    ucbHoehest.Value = 0
                    lblMHoehe.Show()
                    nudMHoehe.Show()
                    ugrHoehe.Hide()
                Case 4
                    ucbHoehest.Enabled = False
                    ucbHoehest.Value = 0
                    lblMHoehe.Hide()
                    nudMHoehe.Hide()
                    ugrHoehe.Text = "Höhen (mind. 10):"
                    ugrHoehe.Show()
                ' Unknown codes are handled like 0, with the stage reset and all height inputs
                ' hidden.
                Case Else
                    ucbHoehest.Enabled = False
                    ucbHoehest.Value = 0
                    lblMHoehe.Hide()
                    nudMHoehe.Hide()
                    ugrHoehe.Hide()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
