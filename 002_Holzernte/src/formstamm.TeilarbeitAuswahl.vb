' Handles events on the formstamm form for its grids and combo boxes. It guards deletions in
' ucbForst's grid, sets up the ugrForst and ugrPreise layouts and print previews, and shows or
' hides group boxes. It also rebuilds the filters on the machine, rate, LEH and LZ combos from the
' values of ucbTA, ucbEinsatz, ucbLohnform and ucbBegr. The handlers share intArbID, blnedit,
' strmessage and strDate with the rest of the partial class, and they compare flag cells against
' clsDB.intTrue and clsDB.intFalse. ucbTA_ValueChanged writes ucbLohnform.Value, which can raise
' ucbLohnform_ValueChanged, and that handler ends by calling showUnternehmer, so that method
' decides the final group visibility and Regie/Unternehmer filters.
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports system.text

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

#Region "Forstamt"

    ''' <summary>
    ''' Every row of the deletion batch is checked. Setting Cancel stops every row in the
    ''' batch from being deleted.
    ''' </summary>
    Private Sub ugrForst_BeforeRowsDeleted(sender As Object, e As BeforeRowsDeletedEventArgs) Handles ugrForst.BeforeRowsDeleted
        ' Any exception raised while checking, such as from converting a cell value, is only shown
        ' in a message box and does not itself set e.Cancel.
        Try

            For Each row As UltraGridRow In e.Rows
                ' Column 0 of each row is compared with intpbIDFHerkunft; for example, deleting
                ' rows with IDs 4 and 7 while intpbIDFHerkunft is 7 cancels the deletion of both
                ' rows.
                If CInt(row.Cells(0).Value) = intpbIDFHerkunft Then
                    strmessage = "Sie versuchen das aktuelle Initialisierungs-Forstamt zu löschen. " & vbCrLf & "                      Das ist nicht möglich!      "
                    MsgBox(strmessage, MsgBoxStyle.Critical, "Achtung")
                    e.Cancel = True
                    ' Leaving after the first match shows the message only once, however many rows
                    ' are selected.
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ugrForst_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles ugrForst.InitializeLayout
        ' Hides the first column of the child band, so the bound data must produce at least two
        ' bands or Bands(1) fails.
        ugrForst.DisplayLayout.Bands(1).Columns(0).Hidden = True
    End Sub

    Private Sub ugrForst_InitializePrintPreview(sender As Object, e As CancelablePrintPreviewEventArgs) Handles ugrForst.InitializePrintPreview

        ' Only the width is fitted to one page; the number of pages downward is not limited.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1 'Width soll auf Papiebreite angepasst werden

        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        ' strDate is a shared field read at preview time, so the header shows whatever value it
        ' holds when the preview opens.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Forstämter am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid
        ' The "<#>" token is replaced by the page number when the grid prints each page.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes
        e.PrintDocument.DocumentName = "Forstämter"
    End Sub
#End Region

#Region "Preise"

    ''' <summary>
    ''' Uses the same page setup as the Forstämter preview and differs only in header text and
    ''' document name, so a layout change made to one handler needs to be copied to the other.
    ''' </summary>
    Private Sub ugrPreise_InitializePrintPreview(sender As Object, e As CancelablePrintPreviewEventArgs) Handles ugrPreise.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1 'Width soll auf Papiebreite angepasst werden

        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "Vorgabe-Preise am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid

        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes
        e.PrintDocument.DocumentName = "Vorgabe-Preise"
    End Sub
#End Region

    Private Sub showUnternehmer()
        ' All four groups are hidden first, so at most one of them is visible when the method
        ' ends.
        grpRotte.Hide()
        grpDuV.Hide()
        grpMWST.Hide()
        grpUnternehmer.Hide()

        ' Both Regie and Unternehmer filters are cleared on all three combos before one of them is
        ' added again, so repeated calls do not stack conditions; without this, switching
        ' ucbEinsatz would leave both filters active and list only rows flagged for both.
        ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
        ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
        ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
        ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
        ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
        ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()

        ' An empty ucbEinsatz value (Nothing) converts to 0 and takes the Else branch, as does any
        ' value other than 2.
        If CInt(ucbEinsatz.Value) = 2 Then
            If CInt(ucbLohnform.Value) = 2 Then
                grpMWST.Show()
            Else
                grpUnternehmer.Show()
            End If

            ' Restricts each list to rows whose Unternehmer column equals clsDB.intTrue.
            ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
            ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
            ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
        Else
            If CInt(ucbLohnform.Value) = 2 Then
                grpDuV.Show()
            Else
                ' Uses the selected row in ucbTA; without one grpRotte stays hidden.
                If ucbTA.ActiveRow IsNot Nothing AndAlso Not CBool(ucbTA.ActiveRow.Cells("Motormanuell").Value) Then
                    grpRotte.Show()
                End If
            End If

            ' The Else branch filters on Regie instead, so each combo always ends with exactly one
            ' of the two filters.
            ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
            ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
            ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
        End If
    End Sub

    Private Sub ucbTA_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbTA.AfterCloseUp

        ' Visibility is refreshed first because grpRotte depends on the row now selected in ucbTA.
        showUnternehmer()

        If ugrTA.ActiveRow IsNot Nothing Then
            ' intArbID is first loaded from the record selected in ugrTA; without an active grid
            ' row it keeps its previous value.
            intArbID = CInt(ugrTA.ActiveRow.Cells("TeilarbeitArtID").Value)
        End If

        ' clearTA runs only when the chosen type differs. For example, if the grid row has
        ' TeilarbeitArtID 4, picking 6 sets intArbID to 6 and calls clearTA, while picking 4 again
        ' leaves everything unchanged.
        If CInt(ucbTA.Value) <> intArbID Then
            intArbID = CInt(ucbTA.Value)
            clearTA()
        End If
    End Sub

    Private Sub ucbTA_ValueChanged(sender As Object, e As EventArgs) Handles ucbTA.ValueChanged
        ' Everything depends on the selected ucbTA row; when there is none, no control or filter
        ' is touched.
        If ucbTA.ActiveRow IsNot Nothing Then
            If CBool(ucbTA.ActiveRow.Cells("EST").Value) = CBool(clsDB.intTrue) Then
                grpEST.Text = ucbTA.Text
                ' The ID filter must be cleared first because the non-EST branch restricts
                ' ucbLohnform to IDs below 3, which would hide the row with ID 3 selected next.
                ucbLohnform.DisplayLayout.Bands(0).ColumnFilters("ID").FilterConditions.Clear()
                ' Setting 3 can raise ucbLohnform_ValueChanged, which for any value other than 1
                ' or 2 shows grpEST and hides the time and piece groups.
                ucbLohnform.Value = 3
                ucbLohnform.Enabled = False
                uneSockel.Enabled = False
                ' A value of 30 swaps grpZuAb and grpZusatz for grpTarif and grpSeilZu; every
                ' other value shows the former pair.
                If CShort(ucbTA.Value) = 30 Then
                    grpZuAb.Hide()
                    grpZusatz.Hide()
                    grpTarif.Show()
                    grpSeilZu.Show()
                Else
                    grpZuAb.Show()
                    grpZusatz.Show()
                    grpTarif.Hide()
                    grpSeilZu.Hide()
                End If
                ' These four controls start disabled for every EST type; the Else branch below may
                ' enable some of them again for particular values.
                lblMietsatz.Enabled = False
                uneMietsatz.Enabled = False
                uneSockel.Enabled = False
                lblSockel.Enabled = False
                ' A value of 5 enables the ucbLohnEST, ESTMSSatz and Stammhp controls and disables
                ' the SeilG, Garantie, Verdienst, SeilGSach and WZGeldfakt ones; the Else branch
                ' does the reverse.
                If CShort(ucbTA.Value) = 5 Then
                    lblESTSeilG.Enabled = False
                    uneESTSeilG.Enabled = False
                    lblESTDef1Lohn.Enabled = True
                    ucbLohnEST.Enabled = True
                    lblGarantieLohn.Enabled = False
                    uneGarantieLohn.Enabled = False
                    lblVerdienstGr.Enabled = False
                    uneVerdienstGr.Enabled = False
                    If CShort(ucbTA.Value) = 2 Then
                        uneSockel.Enabled = False
                        lblSockel.Enabled = False
                    End If
                    lblESTSeilGSach.Enabled = False
                    uneESTSeilGSach.Enabled = False
                    lblESTMSSatz.Enabled = True
                    uneESTMSSatz.Enabled = True
                    lblESTWZGeldfakt.Enabled = False
                    uneESTWZGFakt.Enabled = False
                    If CShort(ucbTA.Value) = 30 Then
                        lblMietsatz.Enabled = False
                        uneMietsatz.Enabled = False
                    End If
                    lblStammhp.Enabled = True
                    nudStammhp.Enabled = True
                Else
                    lblESTSeilG.Enabled = True
                    uneESTSeilG.Enabled = True
                    lblESTDef1Lohn.Enabled = False
                    ucbLohnEST.Enabled = False
                    lblGarantieLohn.Enabled = True
                    uneGarantieLohn.Enabled = True
                    lblVerdienstGr.Enabled = True
                    uneVerdienstGr.Enabled = True
                    ' Sockel is enabled again only when the value is 2; for other values it stays
                    ' disabled from above.
                    If CShort(ucbTA.Value) = 2 Then
                        uneSockel.Enabled = True
                        lblSockel.Enabled = True
                    End If
                    lblESTSeilGSach.Enabled = True
                    uneESTSeilGSach.Enabled = True
                    lblESTMSSatz.Enabled = False
                    uneESTMSSatz.Enabled = False
                    lblESTWZGeldfakt.Enabled = True
                    uneESTWZGFakt.Enabled = True
                    ' Mietsatz is enabled again only when the value is 30.
                    If CShort(ucbTA.Value) = 30 Then
                        lblMietsatz.Enabled = True
                        uneMietsatz.Enabled = True
                    End If
                    lblStammhp.Enabled = False
                    nudStammhp.Enabled = False
                End If
            Else
                ' Types that are not EST are limited to ucbLohnform IDs below 3 and default to 1,
                ' which can raise ucbLohnform_ValueChanged and show grpZeitlohn.
                ucbLohnform.DisplayLayout.Bands(0).ColumnFilters("ID").FilterConditions.Add(FilterComparisionOperator.LessThan, 3)
                ucbLohnform.Value = 1
                ucbLohnform.Enabled = True
            End If
            ' Rows that are not Motormanuell hide the machine inputs and limit LEH and LZ to
            ' entries whose Motormanuell column equals clsDB.intFalse.
            If CBool(ucbTA.ActiveRow.Cells("Motormanuell").Value) = CBool(clsDB.intFalse) Then
                ucbMasch.Visible = False
                lblMasch.Visible = False
                nudFaktMas.Visible = False
                lblFaktMAS.Visible = False
                ucbStMasch.Visible = False
                lblStMasch.Visible = False
                ucbLEH.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Clear()
                ucbLEH.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intFalse)
                ucbLZ.DisplayLayout.Bands(0).ColumnFilters("MotormanuellID").FilterConditions.Clear()
                ucbLZ.DisplayLayout.Bands(0).ColumnFilters("MotormanuellID").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intFalse)
            Else
                ' Motormanuell rows show the machine inputs and limit LEH and LZ to entries
                ' flagged clsDB.intTrue.
                ucbMasch.Visible = True
                lblMasch.Visible = True
                nudFaktMas.Visible = True
                lblFaktMAS.Visible = True
                ucbStMasch.Visible = True
                lblStMasch.Visible = True
                ucbLEH.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Clear()
                ucbLEH.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                ucbLEH.DisplayLayout.Bands(0).ColumnFilters("IDMotormanuell").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                ucbLZ.DisplayLayout.Bands(0).ColumnFilters("MotormanuellID").FilterConditions.Clear()
                ucbLZ.DisplayLayout.Bands(0).ColumnFilters("MotormanuellID").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                ' The three work-step filters are cleared and then re-added only for flags set on
                ' the ucbTA row. For example, a row with only FaellenAufarbeiten set lists
                ' machines whose FaellenAufarbeiten column is clsDB.intTrue, whatever their
                ' Ruecken or Entrinden values.
                ucbMasch.DisplayLayout.Bands(0).ColumnFilters("FaellenAufarbeiten").FilterConditions.Clear()
                ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Ruecken").FilterConditions.Clear()
                ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Entrinden").FilterConditions.Clear()
                ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("FaellenAufarbeiten").FilterConditions.Clear()
                ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Ruecken").FilterConditions.Clear()
                ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Entrinden").FilterConditions.Clear()
                If CBool(ucbTA.ActiveRow.Cells("FaellenAufarbeiten").Value) = CBool(clsDB.intTrue) Then
                    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("FaellenAufarbeiten").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("FaellenAufarbeiten").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
                If CBool(ucbTA.ActiveRow.Cells("Ruecken").Value) = CBool(clsDB.intTrue) Then
                    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Ruecken").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Ruecken").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
                If CBool(ucbTA.ActiveRow.Cells("Entrinden").Value) = CBool(clsDB.intTrue) Then
                    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Entrinden").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Entrinden").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
                ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
                ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
                ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
                ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
                ' Here an ucbEinsatz value of 1 selects Regie and any other value selects
                ' Unternehmer.
                If CInt(ucbEinsatz.Value) = 1 Then
                    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                Else
                    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
            End If
        End If
    End Sub

    Private Sub ucbEinsatz_ValueChanged(sender As Object, e As EventArgs) Handles ucbEinsatz.ValueChanged
        ' Re-applies group visibility and the Regie/Unternehmer filters whenever ucbEinsatz
        ' changes.
        showUnternehmer()
    End Sub

#Region "Lohn"

    Private Sub ucbLohnform_ValueChanged(sender As Object, e As EventArgs) Handles ucbLohnform.ValueChanged
        ' Value 1 shows the time-wage group, value 2 shows the piece-wage group and any other
        ' value shows grpEST, so exactly one of the three is visible.
        If CInt(ucbLohnform.Value) = 1 Then
            grpZeitlohn.Show()
            grpStckLohn.Hide()
            grpEST.Hide()
            ' Uses the selected row in ucbTA; without one the Sach groups stay as they are.
            If ucbTA.ActiveRow Is Nothing Then
            ElseIf CBool(ucbTA.ActiveRow.Cells("Motormanuell").Value) = CBool(clsDB.intFalse) Then
                grpSachMan.Show()
                grpSachMot.Hide()
            Else
                grpSachMan.Hide()
                grpSachMot.Show()
                ' Applies the same work-step filtering to ucbZTMietsatz that ucbTA_ValueChanged
                ' applies to the machine combos.
                ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("FaellenAufarbeiten").FilterConditions.Clear()
                ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Ruecken").FilterConditions.Clear()
                ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Entrinden").FilterConditions.Clear()
                If CBool(ucbTA.ActiveRow.Cells("FaellenAufarbeiten").Value) = CBool(clsDB.intTrue) Then
                    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("FaellenAufarbeiten").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
                If CBool(ucbTA.ActiveRow.Cells("Ruecken").Value) = CBool(clsDB.intTrue) Then
                    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Ruecken").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
                If CBool(ucbTA.ActiveRow.Cells("Entrinden").Value) = CBool(clsDB.intTrue) Then
                    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Entrinden").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
                ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
                ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
                ' showUnternehmer, called at the end of this method, clears and re-adds these
                ' Regie/Unternehmer filters based on ucbEinsatz equal to 2, so its choice is the
                ' one that remains.
                If CInt(ucbEinsatz.Value) = 1 Then
                    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                Else
                    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
                End If
            End If
        ElseIf CInt(ucbLohnform.Value) = 2 Then
            grpZeitlohn.Hide()
            grpStckLohn.Show()
            grpEST.Hide()
        Else
            grpZeitlohn.Hide()
            grpStckLohn.Hide()
            grpEST.Show()
        End If
        ' Runs last because the groups it shows depend on the ucbLohnform value that has just been
        ' handled.
        showUnternehmer()
    End Sub
#End Region

#Region "Begrenzung"

    Private Sub ucbBegr_ValueChanged(sender As Object, e As EventArgs) Handles ucbBegr.ValueChanged

        ' A value of 3 shows ucbHKSB in place of nudBHD; every other value shows nudBHD, so
        ' exactly one of the two is visible.
        If CInt(ucbBegr.Value) = 3 Then
            ucbHKSB.Show()
            nudBHD.Hide()
        Else
            ucbHKSB.Hide()
            nudBHD.Show()
        End If
    End Sub
#End Region

    Private Sub grpEST_Enter(sender As Object, e As EventArgs) Handles grpEST.Enter
        ' Entering grpEST only sets blnedit to True; nothing in these handlers resets it.
        blnedit = True
    End Sub

End Class
