' Moves one timber assortment record between the entry controls and the Vor4Sortimente table of
' dsStamm, and keeps a few check boxes consistent. The save handler validates the input, then
' either creates a row or finds the existing one by key. It copies each control into a column,
' writing DBNull where a control is empty, and writes the table through daSorti. It then refills
' SelSortimente so the selector can show the saved record again. ucbSorti_AfterCloseUp does the
' reverse, loading a found row into the controls. Both handlers share the form fields RowSorti,
' pkeysort, blnnewSorti, intfirstgut and intlastgut.
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Microsoft.Office.Interop

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation runs in a fixed order, and any failing step exits before a row is touched: a
    ''' search name is required, then a tree species, then proofgutex must not report existing
    ''' quality-grade prices for this ID, then proofLossingle must succeed.
    ''' </summary>
    Private Sub btnsavetbpgbassort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsavetbpgbassort.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            'CASE NO SORTINAME IN ALLE FÄLLEN MIT VORGABE
            If txtSorti.Text Is Nothing Or txtSorti.Text = "" Then
                MsgBox("Bitte geben Sie einen Such- und Sortierbegriff für das Sortiment ein!")
                txtSorti.Focus()
                Exit Sub
            End If

            If IsNothing(ucbBASort.Value) Then
                MsgBox("Bitte wählen Sie eine Baumart aus!")
                ucbBASort.Focus()
                Exit Sub
            End If
            'füllen Baumartsorti in Tabelle 
            If proofgutex(txtsortiid.Text) = True Then
                MsgBox("Es sind bereits Preise zu Gütestufen angelegt," & vbCrLf & "     keine Änderung mehr möglich!")
                Exit Sub
            End If
            ' proofLossingle reports its messages through writestr. A false result shows them in
            ' rtbError and stops. A true result shows them only when they contain HINWEIS, so such
            ' notes don't block the save.
            If proofLossingle() = False Then
                Me.rtbError.Show()
                Me.rtbError.Text = writestr
                ucbHKSSort.Focus()
                Exit Sub
            Else
                If writestr.Contains("HINWEIS") Then
                    writestr = writestr + vbCrLf + "Speicherung wird trotz der Hinweise durchgeführt!"
                    Me.rtbError.Show()
                    Me.rtbError.Text = writestr
                Else
                    Me.rtbError.Text = ""
                    Me.rtbError.Hide()
                End If
            End If
            ' blnnewSorti chooses between a fresh row, which joins the table only near the end,
            ' and an existing row looked up by primary key.
            If blnnewSorti = True Then
                RowSorti = dsStamm.Tables("Vor4Sortimente").NewRow()
            Else
                ' The key comes from the selector. If the selector holds no value, the ID text box
                ' is used instead. Rows.Find needs a primary key defined on Vor4Sortimente.
                pkeysort = New Object
                pkeysort = ucbSorti.Value
                If IsNothing(pkeysort) Then
                    pkeysort = txtsortiid.Text
                End If
                RowSorti = dsStamm.Tables("Vor4Sortimente").Rows.Find(pkeysort)
            End If
            ' A new row is never Nothing here, so this check only catches a key that matches no
            ' row.
            If RowSorti Is Nothing Then
                MsgBox("Keine Zeile für Update gefunden!")
                Exit Sub
            End If

            RowSorti("IDSortiment") = txtsortiid.Text
            RowSorti("Sortiment") = txtSorti.Text
            If IsNothing(ucbBASort.Value) Then
                RowSorti("BaId") = DBNull.Value
            Else
                RowSorti("BaId") = ucbBASort.Value
            End If

            If IsNothing(udtesorti.Value) Then
                RowSorti("Datum") = DBNull.Value
            Else
                ' Datum receives the short date text of the picker, not the DateTime value itself.
                RowSorti("Datum") = udtesorti.DateTime.ToShortDateString
            End If
            ' ZugBezGrID is read from the active row of the HKS combo, so it depends on that row
            ' matching the chosen value.
            If IsNothing(ucbHKSSort.Value) Then
                RowSorti("HKSSorteID") = DBNull.Value
                RowSorti("ZugBezgrID") = DBNull.Value
            Else
                RowSorti("HKSSorteID") = ucbHKSSort.Value
                RowSorti("ZugBezGrID") = ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value
            End If


            ' CShort of an empty value gives 0, so only HKS sort 1 takes the STH quality combos,
            ' including the next-section quality. Every other value uses the IL combos and leaves
            ' NaechstAbschnittGute as it was. intfirstgut and intlastgut get the chosen bounds, or
            ' 0 when none is chosen.
            If CShort(ucbHKSSort.Value) = 1 Then
                If IsNothing(ucbgutvSTH.Value) Then
                    RowSorti("GueteVonID") = DBNull.Value
                    intfirstgut = 0
                Else
                    RowSorti("GueteVonID") = ucbgutvSTH.Value
                    intfirstgut = ucbgutvSTH.Value
                End If

                If IsNothing(ucbgutbSTH.Value) Then
                    RowSorti("GueteBisID") = DBNull.Value
                    intlastgut = 0
                Else
                    RowSorti("GueteBisID") = ucbgutbSTH.Value
                    intlastgut = ucbgutbSTH.Value
                End If
                If IsNothing(ucbgutnSTH.Value) Then
                    RowSorti("NaechstAbschnittGute") = DBNull.Value
                Else
                    RowSorti("NaechstAbschnittGute") = ucbgutnSTH.Value
                End If

            Else
                If IsNothing(ucbgutvIL.Value) Then
                    RowSorti("GueteVonID") = DBNull.Value
                    intfirstgut = 0
                Else
                    RowSorti("GueteVonID") = ucbgutvIL.Value
                    intfirstgut = ucbgutvIL.Value
                End If
                If IsNothing(ucbgutbIL.Value) Then
                    RowSorti("GueteBisID") = DBNull.Value
                    intlastgut = 0
                Else
                    RowSorti("GueteBisID") = ucbgutbIL.Value
                    intlastgut = ucbgutbIL.Value
                End If
            End If
            RowSorti("Klammerstamm") = cbKlamm.Checked
            RowSorti("Baumfallende") = cbB.Checked
            RowSorti("KranBaum") = cbK.Checked
            RowSorti("KranWipfel") = cbW.Checked

            If IsNothing(ucbeLMin.Value) Then
                RowSorti("LaengeMin_m") = DBNull.Value
            Else
                RowSorti("LaengeMin_m") = ucbeLMin.Value
            End If

            If IsNothing(ucbeLMax.Value) Then
                RowSorti("LaengeMax_m") = DBNull.Value
            Else
                RowSorti("LaengeMax_m") = ucbeLMax.Value
            End If
            ' A ZugBezGrID of 2 takes the allowance from ucbeueberm; any other value takes it from
            ' ucbLaeZu. Loading fills both controls from the same column. Without an active HKS
            ' row this throws, and the catch below rolls back.
            If CInt(ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value) = 2 Then
                If IsNothing(ucbeueberm.Value) Then
                    RowSorti("ZugabeWert") = DBNull.Value
                Else
                    RowSorti("ZugabeWert") = ucbeueberm.Value
                End If
            Else
                If IsNothing(ucbLaeZu.Value) Then
                    RowSorti("ZugabeWert") = DBNull.Value
                Else
                    RowSorti("ZugabeWert") = ucbLaeZu.Value
                End If
            End If
            RowSorti("ZugabeEinheit") = lblEH.Text
            If IsNothing(uneLZugMincm.Value) Then
                RowSorti("ZugabeMin_cm") = DBNull.Value
            Else
                RowSorti("ZugabeMin_cm") = uneLZugMincm.Value
            End If

            ' Unlike the other numeric fields, an empty rounding length is stored as 0 and an
            ' empty unit as 1, not as DBNull.
            If IsNothing(ucbRund.Value) Then
                RowSorti("LaengeRund_m") = 0
            Else
                RowSorti("LaengeRund_m") = ucbRund.Value
            End If

            If IsNothing(ucbEHBegr.Value) Then
                RowSorti("EinheitMengeID") = 1
            Else
                RowSorti("EinheitMengeID") = ucbEHBegr.Value
            End If

            If IsNothing(ucbeVolmin.Value) Then
                RowSorti("BHDMin_cm") = DBNull.Value
            Else
                RowSorti("BHDMin_cm") = ucbeVolmin.Value
            End If

            If IsNothing(ucbeVolmax.Value) Then
                RowSorti("BHDMax_cm") = DBNull.Value
            Else
                RowSorti("BHDMax_cm") = ucbeVolmax.Value
            End If


            ' The diameter group caption is switched to match cbRind, the same flag that is stored
            ' in DmDzmRind.
            RowSorti("DmDzmRind") = cbRind.Checked
            If cbRind.Checked = True Then
                Me.grpDurchm.Text = "Durchmesser (cm m.R.)"
            Else
                Me.grpDurchm.Text = "Durchmesser (cm o.R.)"
            End If

            If IsNothing(ucbeFussmin.Value) Then
                RowSorti("DfMin_cm") = DBNull.Value
            Else
                RowSorti("DfMin_cm") = ucbeFussmin.Value
            End If

            If IsNothing(ucbeFussmax.Value) Then
                RowSorti("DfMax_cm") = DBNull.Value
            Else
                RowSorti("DfMax_cm") = ucbeFussmax.Value
            End If

            If IsNothing(ucbeMittmin.Value) Then
                RowSorti("DmMin_cm") = DBNull.Value
            Else
                RowSorti("DmMin_cm") = ucbeMittmin.Value
            End If

            If IsNothing(ucbeMittmax.Value) Then
                RowSorti("DmMax_cm") = DBNull.Value
            Else
                RowSorti("DmMax_cm") = ucbeMittmax.Value
            End If

            If IsNothing(ucbeZopfmin.Value) Then
                RowSorti("DzMin_cm") = DBNull.Value
            Else
                RowSorti("DzMin_cm") = ucbeZopfmin.Value
            End If

            If IsNothing(ucbeZopfmax.Value) Then
                RowSorti("DzMax_cm") = DBNull.Value
            Else
                RowSorti("DzMax_cm") = ucbeZopfmax.Value
            End If

            RowSorti("Entrindet") = cbent.Checked
            RowSorti("Mittenring") = cbMitt.Checked
            RowSorti("Vermessen") = cbverm.Checked
            RowSorti("Abgelaengt") = cbabgelangt.Checked
            RowSorti("Gesetzt") = cbges.Checked
            RowSorti("Abgelegt") = cbabgelegt.Checked
            If IsNothing(txtBemerk.Text) Then
                RowSorti("Bemerkung") = ""
            Else
                RowSorti("Bemerkung") = txtBemerk.Text
            End If


            RowSorti("HerkunftID") = intpbIDFHerkunft
            ' The row is added only after all columns are set. If an assignment above fails, a new
            ' row never enters the table.
            If blnnewSorti = True Then
                dsStamm.Tables("Vor4Sortimente").Rows.Add(RowSorti)
            End If

            'OPen Data adapter for update
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' The connection is opened if needed but is not closed here. AcceptChanges afterwards
            ' marks every row of the table as unchanged.
            daSorti.Update(dsStamm, "Vor4Sortimente")

            dsStamm.Tables("Vor4Sortimente").AcceptChanges()
            'Update Sortimentstable in DataGrid 
            dsStamm.Tables("SelSortimente").Clear()
            daucbSorti.Fill(dsStamm, "SelSortimente")

            Me.ucbSorti.Refresh()
            Me.ucbSorti.Value = txtsortiid.Text
            Me.ucbSorti.Text = txtSorti.Text
            lblZBA.Text = ucbSorti.ActiveRow.Cells("Baumart").Text
            lblZHKSSO.Text = ucbSorti.ActiveRow.Cells("HKSSorte").Text
            lblZG1.Text = ucbSorti.ActiveRow.Cells("Guetevon").Text
            lblZG2.Text = ucbSorti.ActiveRow.Cells("Guetebis").Text
            lblZEHM.Text = ucbEHBegr.Text
            btndeltbpgbassort.Enabled = True
            btnnewtbpgbassort.Enabled = True
            Me.ucbSorti.Enabled = True
            Me.ucbSorti.Focus()
            blneditsort = False
            ' Both flags are reset only on success, so after an error the form stays in edit or
            ' new mode and the save can be retried.
            blnnewSorti = False

        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges undoes every pending edit in Vor4Sortimente, including a new row that
            ' was already added.
            dsStamm.Tables("Vor4Sortimente").RejectChanges()
        Finally
            ' When blnexitsavesorti is set, the form is cleared and locked after the attempt,
            ' whether it succeeded or failed. The flag is reset so this happens only once.
            If blnexitsavesorti = True Then
                blnexitsavesorti = False
                blneditsort = False
                clearsorti()
                grpSorti.Enabled = False
                grpDefSort.Enabled = False
                grpBem.Enabled = False
                btnsavetbpgbassort.Enabled = False
                btndeltbpgbassort.Enabled = False
                btnnewtbpgbassort.Enabled = True
                Me.ucbSorti.Enabled = True
                Me.ucbSorti.Focus()
            End If
            Cursor.Current = Cursors.Default
        End Try

    End Sub


    Private Sub cbB_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbB.CheckStateChanged
        ' cbB and cbK exclude each other: checking one while the other is checked unchecks the one
        ' just checked. Unchecking fires this event again, but the condition is then false, so
        ' there is no loop.
        If cbB.CheckState = CheckState.Checked And cbK.CheckState = CheckState.Checked Then
            MsgBox("Baumfallende kann nicht mit Kranlänge Baum kombiniert werden!")
            cbB.CheckState = CheckState.Unchecked
            cbB.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub cbK_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbK.CheckStateChanged
        If cbK.CheckState = CheckState.Checked And cbB.CheckState = CheckState.Checked Then
            MsgBox("Kranlänge Baum kann nicht mit Baumfallende kombiniert werden!")
            cbK.CheckState = CheckState.Unchecked
            cbK.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' grpDurchm is disabled only when cbW is checked, the HKS sort is 2 and lblNbLb is 2. In any
    ''' other checked case its state is left as it was, and unchecking always enables it.
    ''' </summary>
    Private Sub cbW_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbW.CheckStateChanged
        If cbW.CheckState = CheckState.Checked Then
            If CShort(ucbHKSSort.Value) = 2 And CShort(lblNbLb.Text) = 2 Then grpDurchm.Enabled = False
        Else
            grpDurchm.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty selection only resets the quality bounds and leaves the controls as they are. In
    ''' every case, even after an error, the Finally block enables the edit groups and buttons.
    ''' </summary>
    Private Sub ucbSorti_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbSorti.AfterCloseUp
        Try
            Me.rtbError.Text = ""
            Me.rtbError.Hide()
            If ucbSorti.Value Is Nothing Then

                intfirstgut = 0
                intlastgut = 0
            Else
                Me.tbctrlsorti.Enabled = True
                pkeysort = New Object
                pkeysort = ucbSorti.Value
                RowSorti = dsStamm.Tables("Vor4Sortimente").Rows.Find(pkeysort)
                If RowSorti Is Nothing Then
                    MsgBox("gewähltes Sortiment nicht gefunden !")
                    Exit Sub
                End If
                ' lblNbLb is taken from the selector row and is later read by the cbW handler.
                lblNbLb.Text = ucbSorti.ActiveRow.Cells("NbLb").Value
                txtsortiid.Text = RowSorti.Item("IDSortiment")

                ucbBASort.Value = RowSorti.Item("BaId")
                If IsDBNull(RowSorti("Sortiment")) Then
                    txtSorti.Text = ""
                Else
                    txtSorti.Text = RowSorti.Item("Sortiment")
                End If

                udtesorti.Value = RowSorti.Item("Datum")

                ' The HKS sort is loaded before showsorti, showlaeng and the quality combos,
                ' because its value decides between the STH and IL combos, as in the save.
                ucbHKSSort.Value = RowSorti.Item("HKSSorteID")
                Call showsorti(ucbHKSSort.Value)
                Call showlaeng(ucbHKSSort.ActiveRow.Cells("ZugBezGrID").Value)
                lblZugabe.Text = ucbHKSSort.ActiveRow.Cells("ZugabeBez").Text
                If CShort(ucbHKSSort.Value) = 1 Then
                    ucbgutvSTH.Value = RowSorti.Item("GueteVonID")
                    ucbgutbSTH.Value = RowSorti.Item("GueteBisID")
                    ucbgutnSTH.Value = RowSorti.Item("NaechstAbschnittGute")
                Else
                    ucbgutvIL.Value = RowSorti.Item("GueteVonID")
                    ucbgutbIL.Value = RowSorti.Item("GueteBisID")
                End If
                ' Setting these boxes fires their CheckStateChanged handlers. A stored row with
                ' both Baumfallende and KranBaum set would show the message and leave KranBaum
                ' unchecked.
                cbKlamm.Checked = RowSorti.Item("Klammerstamm")
                cbB.Checked = RowSorti.Item("Baumfallende")
                cbK.Checked = RowSorti.Item("KranBaum")
                cbW.Checked = RowSorti.Item("KranWipfel")
                ucbeLMin.Value = RowSorti.Item("LaengeMin_m")
                ucbeLMax.Value = RowSorti.Item("LaengeMax_m")
                ' And binds tighter than AndAlso, so CSng runs only for a non-null length. A
                ' maximum length of 10 with HKS sort 1 enables the next-section quality, while 8
                ' or DBNull disables it.
                If Not IsDBNull(RowSorti.Item("LaengeMax_m")) AndAlso CSng(RowSorti.Item("LaengeMax_m")) > 8 And CShort(ucbHKSSort.Value) = 1 Then
                    ucbgutnSTH.Enabled = True
                    lblgutn.Enabled = True
                Else
                    ucbgutnSTH.Enabled = False
                    lblgutn.Enabled = False
                End If
                ' Both allowance controls get the same stored value, and the save later picks one
                ' of them by ZugBezGrID.
                ucbLaeZu.Value = RowSorti.Item("ZugabeWert")
                ucbeueberm.Value = RowSorti.Item("ZugabeWert")
                lblEH.Text = RowSorti.Item("ZugabeEinheit")
                uneLZugMincm.Value = RowSorti.Item("ZugabeMin_cm")
                ucbRund.Value = RowSorti.Item("LaengeRund_m")
                ucbEHBegr.Value = RowSorti.Item("EinheitMengeID")

                cbRind.Checked = RowSorti.Item("DmDzmRind")
                ucbeVolmin.Value = RowSorti.Item("BHDMin_cm")
                ucbeVolmax.Value = RowSorti.Item("BHDMax_cm")
                ucbeFussmin.Value = RowSorti.Item("DfMin_cm")
                ucbeFussmax.Value = RowSorti.Item("DfMax_cm")
                ucbeMittmin.Value = RowSorti.Item("DmMin_cm")
                ucbeMittmax.Value = RowSorti.Item("DmMax_cm")
                ucbeZopfmin.Value = RowSorti.Item("DzMin_cm")
                ucbeZopfmax.Value = RowSorti.Item("DzMax_cm")
                cbent.Checked = RowSorti.Item("Entrindet")
                cbMitt.Checked = RowSorti.Item("Mittenring")
                cbverm.Checked = RowSorti.Item("Vermessen")
                cbabgelangt.Checked = RowSorti.Item("Abgelaengt")
                cbges.Checked = RowSorti.Item("Gesetzt")
                cbabgelegt.Checked = RowSorti.Item("Abgelegt")
                If IsDBNull(RowSorti("Bemerkung")) Then
                    txtBemerk.Text = ""
                Else
                    txtBemerk.Text = RowSorti.Item("Bemerkung")
                End If
                'Reset the first guete and last guete
                If IsDBNull(ucbSorti.ActiveRow.Cells("GueteVonID").Value) Then
                    intfirstgut = 0
                Else
                    intfirstgut = ucbSorti.ActiveRow.Cells("GueteVonID").Value 'für Changqualityinput, Tabelle GueteKlasse
                End If
                If IsDBNull(ucbSorti.ActiveRow.Cells("GueteBisID").Value) Then
                    intlastgut = 0
                Else
                    intlastgut = ucbSorti.ActiveRow.Cells("GueteBisID").Value 'für Changqualityinput, Tabelle GueteKlasse
                End If
                lblZBA.Text = ucbSorti.ActiveRow.Cells("Baumart").Text
                lblZHKSSO.Text = ucbSorti.ActiveRow.Cells("HKSSorte").Text
                lblZG1.Text = ucbSorti.ActiveRow.Cells("Guetevon").Text
                lblZG2.Text = ucbSorti.ActiveRow.Cells("Guetebis").Text
                lblZEHM.Text = ucbEHBegr.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            grpSorti.Enabled = True
            grpDefSort.Enabled = True
            grpBem.Enabled = True
            btnsavetbpgbassort.Enabled = True
            btndeltbpgbassort.Enabled = True
            btnnewtbpgbassort.Enabled = True
        End Try

    End Sub
End Class
