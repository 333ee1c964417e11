' Event handlers and helpers of formstamm for the work-procedure and piece-work options. They set
' up the print preview of ugrVerf, show or hide VAT and tariff-dependent inputs, and reset VAT
' inputs to 0 when they are hidden. Entering any of five group boxes sets the form-level flag
' blnedit. setNewTA prepares a new Teilarbeit: it sets blnnewTA, disables the page's action
' buttons and takes the next ID from GetMultiLast. It then resets intArbID and calls clearTA.
Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

#Region "Ultrawingrids"

    Private Sub ugrVerf_InitializePrintPreview(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrVerf.InitializePrintPreview
        With e
            ' The grid is scaled so all its columns fit one page width, while the page count in
            ' height is left free.
            .DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
            .PrintPreviewSettings.DialogHeight = 500
            .PrintPreviewSettings.DialogWidth = 800
            .PrintPreviewSettings.Zoom = 1.0

            ' The header reuses the form-level strDate, so it shows whatever that holds when the
            ' preview is built.
            .DefaultLogicalPageLayoutInfo.PageHeader = "Vorgabe-Arbeitsverfahren am " & strDate
            .DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
            .DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

            ' The <#> token is filled with the page number by the grid's printing.
            .DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
            .DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
            .DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

            .DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
            .PrintDocument.DocumentName = "Vorgabe-Arbeitsverfahren"

        End With
    End Sub
#End Region

#Region "checkboxes"

    Private Sub cbUMwSt_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbUMwSt.CheckedChanged
        If cbUMwSt.CheckState = CheckState.Checked Then
            uneMWST.Visible = True
            lblMwst.Visible = True
        Else
            uneMWST.Visible = False
            lblMwst.Visible = False
            ' Hiding the field also sets it to 0, so an unchecked box never leaves a VAT rate
            ' behind.
            uneMWST.Value = 0
        End If
    End Sub

    Private Sub cbMwSt_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbMwSt.CheckedChanged
        If cbMwSt.CheckState = CheckState.Checked Then
            ucbStMwSt.Visible = True
            lblStMWST.Visible = True
        Else
            ucbStMwSt.Visible = False
            lblStMWST.Visible = False
            ' Both Value and Text are reset, so the combo neither keeps a selected item nor shows
            ' old text.
            ucbStMwSt.Value = 0
            ucbStMwSt.Text = 0
        End If
    End Sub

#End Region

#Region "Tabs"

    Private Sub tbpgTA_Validated(sender As Object, e As System.EventArgs) Handles tbpgTA.Validated
        ' Stores the tab selected when this page validated in tbpg1 for later use by the form.
        tbpg1 = tbctrlstamm.SelectedTab
    End Sub

    Private Sub setNewTA()
        'TAID als höchste vergebene
        'in Arbeiten aufnehmen
        blnnewTA = True
        btnDeltbpgArbeit.Enabled = False   'Delete button
        btnNewtbpgArbeit.Enabled = False   'Neu button
        btnExceltbpgArbeit.Enabled = False   'Excel button
        btnPrinttbpgArbeit.Enabled = False  'Print button

        ' Restricts the search to the Teilarbeiten of the current Herkunft and Verfahren, e.g.
        ' "IDHerkunft = 2 AND IDVerfahren = 7".
        strhaving = "IDHerkunft = " & intVerfHerkunft & " AND IDVerfahren = " & intVerf
        ' The new ID is GetMultiLast's result plus 1, e.g. 4 gives 5; the label shows it before
        ' anything is saved.
        intTA = GetMultiLast("IDHerkunft, IDVerfahren", "IDTeilarbeit", "Vor6Teilarbeit", strhaving) + 1
        lblArbID.Text = intTA
        ' intArbID restarts at 1 for the new Teilarbeit.
        intArbID = 1 'Startwert
        clearTA()
    End Sub

#End Region

#Region "Save edit"

    Private Sub grpStckLohn_Enter(sender As Object, e As System.EventArgs) Handles grpStckLohn.Enter
        ' Entering any of these groups marks the form as edited; none of these handlers resets
        ' blnedit.
        blnedit = True
    End Sub

    Private Sub grpZeitlohn_Enter(sender As Object, e As System.EventArgs) Handles grpZeitlohn.Enter
        blnedit = True
    End Sub

    Private Sub grpArbVerf_Enter(sender As Object, e As System.EventArgs) Handles grpArbVerf.Enter
        blnedit = True
    End Sub

    Private Sub grpUmfang_Enter(sender As Object, e As System.EventArgs) Handles grpUmfang.Enter
        blnedit = True
    End Sub

    Private Sub grpUnternehmer_Enter(sender As Object, e As System.EventArgs) Handles grpUnternehmer.Enter
        blnedit = True
    End Sub

#End Region

#Region "unhide options"

    Private Sub ucbTarif_ValueChanged(sender As Object, e As System.EventArgs) Handles ucbTarif.ValueChanged
        Dim intSim As Integer

        'Grundeinstellung wobei STAED und AKKORD
        If grpSeilZu.Visible = True Then
            nud30.Enabled = False
            nudArb.Enabled = False
            nudArbp.Enabled = False
            nudMSm.Enabled = False
            nudMSp.Enabled = False
            lblESTWZGeldfakt.Enabled = False
            uneESTWZGFakt.Enabled = False

            'STAED
            If CInt(ucbTA.Value) = 30 And CInt(ucbTarif.Value) = 10 Then
                nud30.Enabled = True
                lblESTWZGeldfakt.Enabled = True
                uneESTWZGFakt.Enabled = True
            ElseIf CInt(ucbTA.Value) = 30 And CInt(ucbTarif.Value) > 40 Then
                nudArbp.Enabled = True
                nudMSp.Enabled = True
            Else
                If CInt(ucbTA.Value) = 30 And CInt(ucbTarif.Value) = 0 Then
                Else
                    nudArb.Enabled = True
                    nudMSm.Enabled = True
                End If
            End If
        End If

        intSim = ucbTarif.Value
        ' Tariff codes 30 to 32 show distance and correction, 20 to 25 only correction, and any
        ' other code hides both; hidden fields keep their values.
        Select Case intSim
            Case 30, 31, 32  'bei Seilung Entfernung und Korr
                lblEntf.Visible = True
                nudEntf.Visible = True
                lblSeilKorr.Visible = True
                nudSeilKorr.Visible = True
            Case 20, 21, 22, 23, 24, 25 'bei Zugmittel nur Korr
                lblEntf.Visible = False
                nudEntf.Visible = False
                lblSeilKorr.Visible = True
                nudSeilKorr.Visible = True
            Case Else 'sonst nicht
                lblEntf.Visible = False
                nudEntf.Visible = False
                lblSeilKorr.Visible = False
                nudSeilKorr.Visible = False
        End Select
    End Sub

    Private Sub cbHandentr_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbHandentr.CheckedChanged
        If cbHandentr.Checked = True Then
            grpHand.Visible = True
        Else
            grpHand.Visible = False
        End If
    End Sub

#End Region

#Region "sub"
    Private Sub SetOptikVorgabeHolzpreise()

        With ugrPreise.DisplayLayout.Bands(0)

            ' Column 11 is chosen by position in band 0, so a change in the column order of the
            ' bound data would give this caption to a different column.
            .Columns(11).Header.Caption = "IDSortiment"
            .Columns(11).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(11).Width = 80
            .Columns(11).Hidden = False

        End With

    End Sub
#End Region

End Class
