' Part of the formVork form that prepares a new Hieb record, either from scratch or as a copy of
' the one selected in ucbHiebID. Both button handlers lock the selection, clear, new and copy
' buttons, relabel btnworkVork, and preset the year from dtakt. They also clear the column filters
' on the Hieb lists and swap those combo boxes for free-text fields. The new ID shown is one more
' than GetLast returns. clearVork empties the selection controls and their filters, and closing
' the ucbErh list sets blnedit.
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    Private Sub btncopyHieb_Click(sender As System.Object, e As System.EventArgs) Handles btncopyVork.Click
        ' An ID of 0 counts as no Hieb selected, so nothing is changed and only a message is
        ' shown.
        If CInt(ucbHiebID.Value) = 0 Then
            MsgBox("Bitte zu kopierenden Hieb auswählen!")
        Else
            blncopyHieb = True
            btnSelVorK.Enabled = False
            btnclearVork.Enabled = False
            btnNewVork.Enabled = False
            btnworkVork.Text = "  anlegen"
            btncopyVork.Enabled = False
            txtJahr.Text = dtakt.Year.ToString

            'Adresse/Herkunft
            ucbAdr.Value = System.DBNull.Value
            ucbAdr.Text = Nothing
            'Waldort/Forstbetrieb
            ucbFB.Text = Nothing
            'Hiebsbez
            ucbHieb.Text = Nothing
            ' Removing the origin and forest-unit filters lets the lists show all rows again after
            ' being narrowed by the earlier selection.
            ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
            ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
            ucbHieb.Enabled = False
            ' The name combo is hidden and a plain text box is shown, so the new Hieb name is
            ' typed rather than picked.
            ucbHieb.Hide()
            tbUceHiebErsatz.Show()
            tbUceHiebErsatz.Enabled = True
            'Hieb ID+
            intcopyhieb = ucbHiebID.Value
            ucbHiebID.Text = Nothing
            ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
            ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
            ucbHiebID.Enabled = False
            ucbHiebID.Hide()
            txtIDHieb.Show()

            ' The proposed ID is one past GetLast's result, e.g. 41 gives 42.
            intlast = GetLast("IDHieb", "M1HiebID") + 1
            txtIDHieb.Text = CStr(intlast)

            txtJahr.Focus()
        End If
    End Sub

    Private Sub btnNewVork_Click(sender As System.Object, e As System.EventArgs) Handles btnNewVork.Click
        blnnewHieb = True
        blnnewBHD = True
        'Buttons
        btnSelVorK.Enabled = False
        btnclearVork.Enabled = False
        btnNewVork.Enabled = False
        btnworkVork.Text = "  anlegen"
        btncopyVork.Enabled = False
        txtJahr.Text = dtakt.Year.ToString

        'Adresse/Herkunft
        ucbAdr.Value = intpbIDFHerkunft
        'Hiebsbez
        ucbHieb.Text = Nothing
        ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
        ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
        ucbHieb.Enabled = False
        ucbHieb.Hide()
        tbUceHiebErsatz.Show()
        tbUceHiebErsatz.Enabled = True
        'Hieb ID+neu/kopieren
        ucbHiebID.Text = Nothing
        ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
        ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
        ucbHiebID.Enabled = False
        ucbHiebID.Hide()
        txtIDHieb.Show()
        intlast = GetLast("IDHieb", "M1HiebID") + 1
        txtIDHieb.Text = CStr(intlast)
        txtJahr.Focus()

        ' The model checkbox follows the form caption: unchecked when the form is titled
        ' "Vorkalkulation", checked under any other title.
        If Me.Text = "Vorkalkulation" Then
            cbModell.Checked = clsDB.intFalse
        Else
            cbModell.Checked = clsDB.intTrue
        End If

    End Sub

    Private Sub ucbErh_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbErh.AfterCloseUp
        ' Closing this dropdown marks the form as edited, even if no value changed.
        blnedit = True
    End Sub

    Private Sub clearVork()
        'Button
        btnSelVorK.Enabled = False
        'Adresse/Herkunft
        ucbAdr.Value = System.DBNull.Value
        ucbAdr.Text = Nothing
        'Waldort/Forstbetrieb
        ucbFB.Value = System.DBNull.Value
        ucbFB.Text = Nothing
        'Hiebsbez
        ucbHieb.Text = Nothing
        ' Value is reset as well as Text, unlike the copy handler, so no earlier selection stays
        ' bound.
        ucbHieb.Value = Nothing
        'Hieb ID+
        ucbHiebID.Text = Nothing
        ucbHiebID.Value = Nothing
        ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
        ucbHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
        ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
        ucbHiebID.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()

        ucbHiebID.Focus()
    End Sub

End Class
