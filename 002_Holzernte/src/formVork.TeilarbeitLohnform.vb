' Drives the visibility, enabled state and row filters of the work section of formVork from its
' combo boxes. ucbTA, ucbLohnform and ucbEinsatz cascade. ucbTA_ValueChanged picks the wage model
' and the machine filters. ucbLohnform_ValueChanged shows the matching wage group and then calls
' showUnternehmer, which ucbEinsatz also calls to choose the Regie or Unternehmer groups and
' filters. Most filters are cleared before they are re-added, so repeated selections don't stack
' conditions. Entering several group boxes sets blnEdit, and ucbBegr builds the SQL fragment
' strLBHD from nudBHD.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports SharedFunctions.ShFunctions

Partial Public Class formVork
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Value 0 hides the count, area and radius inputs, 1 shows count and radius, and any other value
  ''' shows count and area. Whenever the value is non-zero, exactly one of the area or radius inputs
  ''' is visible.
  ''' </summary>
  Private Sub ucbForm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbForm.ValueChanged
    If CInt(ucbForm.Value) = 0 Then
      uceAnzahl.Hide()
      lblAnzahlSP.Hide()
      ucbFlaeche.Hide()
      lblm2.Hide()
      ucbRadius.Hide()
      lblm.Hide()
    Else
      uceAnzahl.Show()
      lblAnzahlSP.Show()
      If CInt(ucbForm.Value) = 1 Then
        ucbFlaeche.Hide()
        lblm2.Hide()
        ucbRadius.Show()
        lblm.Show()
      Else
        ucbFlaeche.Show()
        lblm2.Show()
        ucbRadius.Hide()
        lblm.Hide()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Each Enter handler below only sets blnEdit, so focusing any control inside these groups marks
  ''' the form as edited even if no value is then changed.
  ''' </summary>
  Private Sub grpVariante_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpVariante.Enter
    blnEdit = True
  End Sub

  Private Sub GroupBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter
    blnEdit = True
  End Sub

  Private Sub grpFl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpFl.Enter
    blnEdit = True
  End Sub

  Private Sub grpErh_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpErh.Enter
    blnEdit = True
  End Sub

  Private Sub grpModell_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpModell.Enter
    blnEdit = True
  End Sub

  Private Sub grpsort_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpsort.Enter
    blnEdit = True
  End Sub

  ''' <summary>
  ''' Rebuilds the deployment-dependent part of the form from scratch. All four optional groups are
  ''' hidden and the Regie/Unternehmer filters on the three machine combos are cleared. Then at most
  ''' one group is shown and one flag filter is added per combo: ucbEinsatz = 2 keeps Unternehmer
  ''' rows, and any other value keeps Regie rows.
  ''' </summary>
  Private Sub showUnternehmer()
    grpRotte.Hide()
    grpDuV.Hide()
    grpMWST.Hide()
    grpUnternehmer.Hide()

    ' Clearing first is needed because FilterConditions.Add appends; without it every call would
    ' stack another Regie or Unternehmer condition on top of the earlier ones.
    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
    ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
    ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Clear()
    ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()

    If CInt(ucbEinsatz.Value) = 2 Then
      If CInt(ucbLohnform.Value) = 2 Then
        grpMWST.Show()
      Else
        grpUnternehmer.Show()
      End If
      ' Example: ucbEinsatz = 2 and ucbLohnform = 1 shows grpUnternehmer and leaves only rows
      ' whose Unternehmer column equals clsDB.intTrue in ucbMasch, ucbStMasch and ucbZTMietsatz.
      ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
      ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
      ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
    Else
      If CInt(ucbLohnform.Value) = 2 Then
        grpDuV.Show()
      Else
        ' grpRotte only appears for own crews on a wage model other than 2 when the task is not
        ' motor-manual. Without an active row in ucbTA it stays hidden.
        If ucbTA.ActiveRow IsNot Nothing AndAlso CBool(ucbTA.ActiveRow.Cells("Motormanuell").Value) = CBool(clsDB.intFalse) Then
          grpRotte.Show()
        End If
      End If
      ucbMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
      ucbStMasch.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
      ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
    End If
  End Sub

  ''' <summary>
  ''' Runs when the ucbTA dropdown closes. It refreshes the groups first, then compares the chosen
  ''' value with the TeilarbeitArtID of the active ugrTA row. Only a real change updates intArbID
  ''' and calls clearTA; with no active ugrTA row, nothing beyond showUnternehmer happens.
  ''' </summary>
  Private Sub ucbTA_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbTA.AfterCloseUp
    showUnternehmer()
    If ugrTA.ActiveRow Is Nothing = False Then
      ' For a child row the ID comes from its parent, so parent and child rows are compared
      ' against the same TeilarbeitArtID.
      If ugrTA.ActiveRow.HasParent Then
        intArbID = CInt(ugrTA.ActiveRow.ParentRow.Cells("TeilarbeitArtID").Value)
      Else
        intArbID = CInt(ugrTA.ActiveRow.Cells("TeilarbeitArtID").Value)
      End If
      ' Example: the active row carries ID 4 and the user picks 5, so intArbID becomes 5 and
      ' clearTA runs. Picking 4 again leaves everything as it was.
      If CInt(ucbTA.Value) <> intArbID Then
        intArbID = CInt(ucbTA.Value)
        clearTA()
      End If
    End If
  End Sub

        ''' <summary>
        ''' Configures the wage and machine sections for the selected ucbTA row and does nothing
        ''' while ucbTA has no active row. Rows flagged EST force ucbLohnform to 3 and lock it;
        ''' other rows limit ucbLohnform to IDs below 3 and reset it to 1. The Motormanuell flag
        ''' then decides whether the machine inputs are shown and which ucbLEH, ucbLZ and machine
        ''' rows remain.
        ''' </summary>
        Private Sub ucbTA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbTA.ValueChanged
            If ucbTA.ActiveRow Is Nothing = False Then

                If CBool(ucbTA.ActiveRow.Cells("EST").Value) = CBool(clsDB.intTrue) Then
                    grpEST.Text = ucbTA.Text

                    ' The ID filter is removed so entry 3 becomes selectable again after an
                    ' earlier non-EST row limited the list to IDs below 3.
                    ucbLohnform.DisplayLayout.Bands(0).ColumnFilters("ID").FilterConditions.Clear()
                    btnLosTA.Hide()
                    ' If this assignment raises ValueChanged, ucbLohnform_ValueChanged shows
                    ' grpEST and grpEST_VisibleChanged sets enable states. The block below sets
                    ' the same controls again, so its values are the ones that remain.
                    ucbLohnform.Value = 3
                    ucbLohnform.Enabled = False
                    uneSockel.Enabled = False

                    ' Value 30 swaps grpZuAb and grpZusatz for grpTarif and grpSeilZu; every other
                    ' EST value gets the reverse.
                    If CInt(ucbTA.Value) = 30 Then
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



                    ' uneMietsatz and uneSockel start disabled here. Further down, only the branch
                    ' for values other than 5 re-enables them, for values 30 and 2 respectively.
                    lblMietsatz.Enabled = False
                    uneMietsatz.Enabled = False
                    uneSockel.Enabled = False
                    lblSockel.Enabled = False


                    ' Value 5 enables ucbLohnEST, uneESTMSSatz and nudStammhp and disables
                    ' uneESTSeilG, uneGarantieLohn, uneVerdienstGr, uneESTSeilGSach and
                    ' uneESTWZGFakt, together with their labels. Any other EST value gets the
                    ' opposite set.
                    If CInt(ucbTA.Value) = 5 Then

                        lblESTSeilG.Enabled = False
                        uneESTSeilG.Enabled = False
                        lblESTDef1Lohn.Enabled = True
                        ucbLohnEST.Enabled = True

                        lblGarantieLohn.Enabled = False
                        uneGarantieLohn.Enabled = False
                        lblVerdienstGr.Enabled = False
                        uneVerdienstGr.Enabled = False

                        If CInt(ucbTA.Value) = 2 Then
                            uneSockel.Enabled = False
                            lblSockel.Enabled = False

                        End If
                        lblESTSeilGSach.Enabled = False
                        uneESTSeilGSach.Enabled = False
                        lblESTMSSatz.Enabled = True
                        uneESTMSSatz.Enabled = True
                        lblESTWZGeldfakt.Enabled = False
                        uneESTWZGFakt.Enabled = False
                        If CInt(ucbTA.Value) = 30 Then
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

                        ' Example: value 2 ends with uneSockel enabled and value 30 with
                        ' uneMietsatz enabled. Any other non-5 EST value keeps both disabled from
                        ' the lines above.
                        If CInt(ucbTA.Value) = 2 Then
                            uneSockel.Enabled = True
                            lblSockel.Enabled = True

                        End If
                        lblESTSeilGSach.Enabled = True
                        uneESTSeilGSach.Enabled = True
                        lblESTMSSatz.Enabled = False
                        uneESTMSSatz.Enabled = False
                        lblESTWZGeldfakt.Enabled = True
                        uneESTWZGFakt.Enabled = True

                        If CInt(ucbTA.Value) = 30 Then
                            lblMietsatz.Enabled = True
                            uneMietsatz.Enabled = True

                        End If
                        lblStammhp.Enabled = False
                        nudStammhp.Enabled = False

                    End If
                Else
                    ' Non-EST rows offer only ucbLohnform entries with ID below 3, so wage models
                    ' 1 and 2, and start on 1.
                    ucbLohnform.DisplayLayout.Bands(0).ColumnFilters("ID").FilterConditions.Add(FilterComparisionOperator.LessThan, 3)
                    ucbLohnform.Value = 1
                    ucbLohnform.Enabled = True
                    btnLosTA.Show()

                End If

                ' Rows not flagged Motormanuell hide all machine inputs and keep only ucbLEH and
                ' ucbLZ rows whose motor-manual column is false. Flagged rows show the machine
                ' inputs and keep rows where that column is true.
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
                    ' Machine rows are narrowed per work flag. Each of FaellenAufarbeiten, Ruecken
                    ' and Entrinden that is set on the task adds a filter requiring that flag on
                    ' the machine, and an unset flag leaves its column unfiltered. Example: a task
                    ' with only Ruecken set keeps machines with Ruecken true, whatever their other
                    ' two flags are.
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

                    ' Here ucbEinsatz = 1 keeps Regie rows and any other value keeps Unternehmer
                    ' rows in ucbMasch and ucbStMasch.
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

        ''' <summary>
        ''' A deployment change only needs the group and filter refresh.
        ''' </summary>
        Private Sub ucbEinsatz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbEinsatz.ValueChanged
        showUnternehmer()
    End Sub

  ''' <summary>
  ''' Shows the group for the wage model: 1 gives grpZeitlohn, 2 gives grpStckLohn, and anything
  ''' else gives grpEST. For model 1 it also picks grpSachMan or grpSachMot from the Motormanuell
  ''' flag and filters ucbZTMietsatz like the machine combos in ucbTA_ValueChanged. showUnternehmer
  ''' runs last because which deployment groups appear depends on the wage model just set.
  ''' </summary>
  Private Sub ucbLohnform_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbLohnform.ValueChanged
    If CInt(ucbLohnform.Value) = 1 Then
      grpZeitlohn.Show()
      grpStckLohn.Hide()
      grpEST.Hide()
      ' Reads ucbTA.ActiveRow; without a selected task the Sach groups stay as they are.
      If ucbTA.ActiveRow Is Nothing Then
      ElseIf CBool(ucbTA.ActiveRow.Cells("Motormanuell").Value) = CBool(clsDB.intFalse) Then
        grpSachMan.Show()
        grpSachMot.Hide()
      Else
        grpSachMan.Hide()
        grpSachMot.Show()
        ' The three work-flag filters are cleared and re-added so switching tasks drops the
        ' previous task's conditions. A flag that is not set on the task leaves its column
        ' unfiltered.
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
        ' The same split as in ucbTA_ValueChanged: 1 keeps Regie rows, and any other value keeps
        ' Unternehmer rows.
        If CInt(ucbEinsatz.Value) = 1 Then
          ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Regie").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
        Else
          ucbZTMietsatz.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Equals, clsDB.intTrue)
        End If
      End If
    Else
      If CInt(ucbLohnform.Value) = 2 Then
        grpZeitlohn.Hide()
        grpStckLohn.Show()
        grpEST.Hide()
      Else
        grpZeitlohn.Hide()
        grpStckLohn.Hide()
        grpEST.Show()
      End If
    End If
    showUnternehmer()
  End Sub

  ''' <summary>
  ''' Values 1 and 2 set blnBegr, preset nudBHD to 7 and unlock it. Any other value clears blnBegr,
  ''' zeroes nudBHD and locks it.
  ''' </summary>
  Private Sub ucbBegr_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbBegr.AfterCloseUp
    Select Case CInt(ucbBegr.Value)
      Case 1
        blnBegr = True
        nudBHD.Value = 7
        nudBHD.Enabled = True
      Case 2
        blnBegr = True
        nudBHD.Value = 7
        nudBHD.Enabled = True
      Case Else
        blnBegr = False
        nudBHD.Value = 0
        nudBHD.Enabled = False
    End Select
  End Sub

  ''' <summary>
  ''' Value 3 replaces nudBHD with ucbHKSB on screen. strLBHD receives an SQL condition on M4Los
  ''' columns that begins with AND, built from nudBHD as it stands when this handler runs. A later
  ''' change to nudBHD alone therefore does not rewrite it.
  ''' </summary>
  Private Sub ucbBegr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbBegr.ValueChanged
    If CInt(ucbBegr.Value) = 3 Then
      ucbHKSB.Show()
      nudBHD.Hide()
    Else
      ucbHKSB.Hide()
      nudBHD.Show()
    End If

    Select Case CInt(ucbBegr.Value)
      Case 1
        ' Example: nudBHD at 7 gives " AND (M4Los.BHDMax_cm <= 7) ".
        strLBHD = " AND (M4Los.BHDMax_cm <= " & nudBHD.Value.ToString & ") "
      Case 2
        ' Rows with BHDMin_cm of 0 pass regardless of nudBHD. Example: with 7, a row with
        ' BHDMin_cm 5 is excluded, while rows with 0 or 12 pass.
        strLBHD = " AND ((M4Los.BHDMin_cm = 0) OR (M4Los.BHDMin_cm >= " & nudBHD.Value.ToString & ")) "
      Case Else
        ' Any other value, including 3, adds no BHD condition at all.
        strLBHD = ""
    End Select
  End Sub

  Private Sub grpEST_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpEST.Enter
    blnEdit = True
  End Sub

  ''' <summary>
  ''' Whenever grpEST becomes visible, its enable states are reset to a default set and then
  ''' adjusted by the ucbTA value. Value 2 enables uneSockel, 5 switches to the same set as the
  ''' value-5 branch of ucbTA_ValueChanged, and 30 shows grpTarif. Hiding grpEST changes nothing
  ''' here.
  ''' </summary>
  Private Sub grpEST_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpEST.VisibleChanged
    If grpEST.Visible Then
      grpTarif.Visible = False
      lblESTSeilG.Enabled = True
      uneESTSeilG.Enabled = True
      lblESTDef1Lohn.Enabled = False
      ucbLohnEST.Enabled = False
      lblGarantieLohn.Enabled = True
      uneGarantieLohn.Enabled = True
      lblVerdienstGr.Enabled = True
      uneVerdienstGr.Enabled = True

        ' uneSockel starts disabled for every ucbTA value, and only Case 2 below re-enables it.
        lblSockel.Enabled = False
        uneSockel.Enabled = False
        lblESTSeilGSach.Enabled = True
        uneESTSeilGSach.Enabled = True
        lblESTMSSatz.Enabled = False
        uneESTMSSatz.Enabled = False
        lblESTWZGeldfakt.Enabled = True
        uneESTWZGFakt.Enabled = True
        lblStammhp.Enabled = False
        nudStammhp.Enabled = False

        ' ucbTA values not listed keep the default set above, with grpTarif hidden.
        Select Case CInt(ucbTA.Value)
            Case 2
                lblSockel.Enabled = True
                uneSockel.Enabled = True
            Case 5
                lblESTSeilG.Enabled = False
                uneESTSeilG.Enabled = False
                lblESTDef1Lohn.Enabled = True
                ucbLohnEST.Enabled = True
                lblGarantieLohn.Enabled = False
                uneGarantieLohn.Enabled = False
                lblVerdienstGr.Enabled = False
                uneVerdienstGr.Enabled = False
                lblESTSeilGSach.Enabled = False
                uneESTSeilGSach.Enabled = False
                lblESTMSSatz.Enabled = True
                uneESTMSSatz.Enabled = True
                lblESTWZGeldfakt.Enabled = False
                uneESTWZGFakt.Enabled = False
                lblStammhp.Enabled = True
                nudStammhp.Enabled = True
            Case 30
                grpTarif.Visible = True

        End Select
    End If
  End Sub

End Class
