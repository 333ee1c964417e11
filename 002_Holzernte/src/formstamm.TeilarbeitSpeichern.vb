' These handlers edit one row of the Vor6Teilarbeit table in dsStamm, identified by
' intVerfHerkunft, intVerf and intTA. Selecting a row in ugrVerf sets the first two key values and
' either shows the first ugrTA row through fillTA or calls setNewTA. Saving copies the editor
' controls into a new or found DataRow and writes it back through daVor6Teilarbeit. Deleting runs
' a positional OleDb command and then refills the table. The tariff and machine combos fill
' dependent controls, and blnnewTA and blnedit are the state the handlers share.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds or locates the row, writes every editor value into it, and pushes the table to the
    ''' database. A NewRow is not part of the table until Rows.Add near the end, so any exception
    ''' before that point leaves the table untouched.
    ''' </summary>
    Private Sub btnSavetbpgArbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavetbpgArbeit.Click
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' blnnewTA picks insert or update here and is checked again before Rows.Add and when
            ' the UI is restored afterwards.
            If blnnewTA Then
                RowTA = dsStamm.Tables("Vor6Teilarbeit").NewRow
            Else
                ' Dim ID(2) makes three elements, 0 to 2. Rows.Find with an object array needs the
                ' table's primary key to be exactly these three columns in this order.
                Dim ID(2) As Object
                ID(0) = intVerfHerkunft
                ID(1) = intVerf
                ID(2) = intTA
                RowTA = dsStamm.Tables("Vor6Teilarbeit").Rows.Find(ID)
            End If

            ' Only the update path can reach this point with Nothing, when Find has no matching
            ' key.
            If RowTA Is Nothing Then
                MsgBox("Keine Zeile für Update gefunden!")
                Exit Sub
            End If

            ' The key columns are written on both paths; on update they get the same values Find
            ' just matched.
            RowTA("IDHerkunft") = intVerfHerkunft
            RowTA("IDVerfahren") = intVerf
            RowTA("IDTeilarbeit") = intTA

            ' Only a Nothing value triggers the fixed default. Any other value, including DBNull,
            ' is stored as is. The defaults differ per column, for example LohnformID 3 and BaID
            ' -3.
            If IsNothing(ucbTA.Value) Then
                RowTA("TeilarbeitArtID") = 1
            Else
                RowTA("TeilarbeitArtID") = ucbTA.Value
            End If

            If IsNothing(ucbEinsatz.Value) Then
                RowTA("EinsatzID") = 1
            Else
                RowTA("EinsatzID") = ucbEinsatz.Value
            End If

            If IsNothing(ucbLohnform.Value) Then
                RowTA("LohnformID") = 3
            Else
                RowTA("LohnformID") = ucbLohnform.Value
            End If

            RowTA("Flaechenanteil_pz") = nudFLAnt.Value


            If IsNothing(ucbBegr.Value) Then
                RowTA("BegrenzungsartID") = 0
            Else
                RowTA("BegrenzungsartID") = ucbBegr.Value
            End If

            ' The stored value is 0 whenever ucbHKSB is empty, whatever limit type is chosen.
            ' Otherwise the type decides: ucbBegr = 3 stores the ucbHKSB value, and any other type
            ' stores nudBHD. CInt(Nothing) is 0, so an empty ucbBegr also takes nudBHD.
            If IsNothing(ucbHKSB.Value) Then
                RowTA("Begrenzung") = 0
            Else
                If CInt(ucbBegr.Value) = 3 Then
                    RowTA("Begrenzung") = ucbHKSB.Value
                Else
                    RowTA("Begrenzung") = nudBHD.Value
                End If
            End If

            RowTA("ESTSeilGfaktMS_CtMin") = uneESTSeilGSach.Value

            If IsNothing(ucbBauB.Value) Then
                RowTA("BaID") = -3
            Else
                RowTA("BaID") = ucbBauB.Value
            End If

            ' Two parallel sets of rate controls exist. Whether grpEST is visible at save time
            ' decides which set is persisted.
            If grpEST.Visible Then
                RowTA("ESTSeilZeitWerkzeug_EURh") = uneESTWZGFakt.Value
                RowTA("ZeitESTMSSatz_EURh") = uneESTMSSatz.Value
            Else
                RowTA("ESTSeilZeitWerkzeug_EURh") = uneWZGFakt.Value
                RowTA("ZeitESTMSSatz_EURh") = uneMSSatz.Value
            End If

            If grpSachMot.Visible Then
                ' This stores the combo's Text string rather than its Value, and the DataRow
                ' converts it to the column type.
                RowTA("SeilZeitMietsatz_EURMAS") = ucbZTMietsatz.Text
            Else
                RowTA("SeilZeitMietsatz_EURMAS") = uneMietsatz.Value
            End If

            RowTA("ESTSeilGfaktArbeiter_CtMin") = uneESTSeilG.Value

            ' grpStckLohn has priority over grpEST. With it visible, the wage is fixed at 1. CSng
            ' on non-numeric text throws, which lands in the Catch below and rejects the edits.
            If grpStckLohn.Visible Then
                RowTA("ZeitESTLohn_EURh") = 1
                RowTA("LNK_pz") = nudStLNK.Value
            ElseIf grpEST.Visible Then
                RowTA("ZeitESTLohn_EURh") = CSng(ucbLohnEST.Text)
                RowTA("LNK_pz") = nudESTLNKPZ.Value
            Else
                RowTA("ZeitESTLohn_EURh") = CSng(ucbLohn.Value)
                RowTA("LNK_pz") = nudLNKPZ.Value
            End If

            RowTA("ESTSeilGarantieLohn_EURh") = uneGarantieLohn.Value
            RowTA("ESTSeilVerdienstGrenze_EURh") = uneVerdienstGr.Value
            RowTA("ESTSockellohn_EURh") = uneSockel.Value
            RowTA("ESTSeilZeitgrad_pz") = nudZeitgrad.Value
            RowTA("ESTZuschlagA_pz") = uneZuAbA.Value
            RowTA("ESTZuschlagSth_pz") = nudStammhp.Value
            RowTA("ESTVorliefEntfIL_m") = nudVorliefentfIL.Value
            RowTA("ESTVorliefEntfIS_m") = nudVorliefentfIS.Value
            RowTA("ESTStosslaengeIS_m") = nudStossl.Value

            ' The checkbox is stored as intTrue or intFalse, not as a Boolean.
            If cbHandentr.Checked Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If
            ' This write must come before intchecked is reused for the VAT flag below.
            RowTA("ESTEntrindetManuell") = intchecked

            If IsNothing(ucbHeKlasse.Value) Then
                RowTA("ESTEntrindAbKlasseID") = 0
            Else
                RowTA("ESTEntrindAbKlasseID") = ucbHeKlasse.Value
            End If

            RowTA("ESTEntrindimSaft_pz") = nudImSaft.Value
            RowTA("ESTEntrindausserSaft_pz") = nudaSaft.Value
            RowTA("ESTEntrindnachtraeglich_pz") = nudnach.Value
            RowTA("UnternehmerZu_pz") = nudUZ.Value

            ' The visibility of grpUnternehmer decides both the checkbox and the rate control
            ' behind MwSt and MwSt_pz. In the other branch the rate comes from the text of
            ' ucbStMwSt.
            If grpUnternehmer.Visible Then
                If cbUMwSt.Checked Then
                    intchecked = intTrue
                Else
                    intchecked = intFalse
                End If
                RowTA("MwSt_pz") = uneMWST.Value
            Else
                If cbMwSt.Checked Then
                    intchecked = intTrue
                Else
                    intchecked = intFalse
                End If
                RowTA("MwSt_pz") = ucbStMwSt.Text
            End If

            RowTA("MwSt") = intchecked

            If grpDuV.Visible Then
                RowTA("Rotte") = nudStGrp.Value
            Else
                RowTA("Rotte") = nudGruppe.Value
            End If

            ' The machine, reference unit and surcharge come from the piece-rate controls or the
            ' time-rate controls as one set. A tariff combo without an active row gives reference
            ' 0.
            If grpStckLohn.Visible Then
                RowTA("ZeitStckMaschineID") = ucbStMasch.Value
                If Not ucbStTarif.ActiveRow Is Nothing Then
                    RowTA("ZeitStckBezugID") = ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value
                Else
                    RowTA("ZeitStckBezugID") = 0
                End If

                RowTA("ZeitStckZuschlag_pz") = nudStZuAbschl.Value
            Else
                RowTA("ZeitStckMaschineID") = ucbMasch.Value
                If Not ucbLZ.ActiveRow Is Nothing Then
                    RowTA("ZeitStckBezugID") = ucbLZ.ActiveRow.Cells("EinheitBezugID").Value
                Else
                    RowTA("ZeitStckBezugID") = 0
                End If

                RowTA("ZeitStckZuschlag_pz") = nudLZuAb.Value
            End If

            RowTA("ZeitFASproMAS") = nudFaktMas.Value

            If IsNothing(ucbTarif.Value) Then
                RowTA("SeilTarifID") = 0
            Else
                RowTA("SeilTarifID") = ucbTarif.Value
            End If

            RowTA("SeilRueckEntf") = nudEntf.Value
            RowTA("SeilKorrFakt") = nudSeilKorr.Value

            ' The first enabled control in the order nud30, nudArb, nudArbp supplies the value,
            ' and 0 is used when none is enabled.
            If nud30.Enabled Then
                RowTA("SeilZuschlagAodArb") = nud30.Value
            Else
                If nudArb.Enabled Then
                    RowTA("SeilZuschlagAodArb") = nudArb.Value
                Else
                    If nudArbp.Enabled Then
                        RowTA("SeilZuschlagAodArb") = nudArbp.Value
                    Else
                        RowTA("SeilZuschlagAodArb") = 0
                    End If
                End If
            End If

            ' Same cascade for the second surcharge: nudMSm, then nudMSp, else 0.
            If nudMSm.Enabled Then
                RowTA("SeilZuschlagBodMS") = nudMSm.Value
            Else
                If nudMSp.Enabled Then
                    RowTA("SeilZuschlagBodMS") = nudMSp.Value
                Else
                    RowTA("SeilZuschlagBodMS") = 0
                End If
            End If

            ' Both tariff IDs are read from the IDTarifNr cell of their combo's active row,
            ' whichever group is visible.
            If ucbStTarif.ActiveRow Is Nothing Then
                RowTA("StckTarifID") = 0
            Else
                RowTA("StckTarifID") = ucbStTarif.ActiveRow.Cells("IDTarifNr").Value
            End If

            If IsNothing(ucbStEh.Value) Then
                RowTA("StckEinheitID") = 0
            Else
                RowTA("StckEinheitID") = ucbStEh.Value
            End If

            ' StckAnzahl and ZeitAnzahl are reset to 0 on every save.
            RowTA("StckAnzahl") = 0

            If IsNothing(ucbStLK.Value) Then
                RowTA("StckLohnKosten") = 0
            Else
                RowTA("StckLohnKosten") = ucbStLK.Value
            End If

            RowTA("StckSachkosten") = uneStSachkost.Value
            RowTA("StckDauer_h") = nudDauer.Value

            If ucbLZ.ActiveRow Is Nothing Then
                RowTA("ZeitTarifID") = 0
            Else
                RowTA("ZeitTarifID") = ucbLZ.ActiveRow.Cells("IDTarifNr").Value
            End If

            If IsNothing(ucbLEH.Value) Then
                RowTA("ZeitEinheitID") = 0
            Else
                RowTA("ZeitEinheitID") = ucbLEH.Value
            End If

            RowTA("ZeitAnzahl") = 0

            If IsNothing(ucbArbeiter.Value) Then
                RowTA("ZeitArbZeit") = 0
            Else
                RowTA("ZeitArbZeit") = ucbArbeiter.Value
            End If

            RowTA("ZeitMSZeit") = uneMS.Value

            If IsNothing(ucbAnzahl.Value) Then
                RowTA("ZeitLeistungMaschine") = 0
            Else
                RowTA("ZeitLeistungMaschine") = ucbAnzahl.Value
            End If

            RowTA("ZeitSonstKosten_EUR") = nudSoKo.Value

            ' A found row already belongs to the table, so only a new row is added.
            If blnnewTA Then
                dsStamm.Tables("Vor6Teilarbeit").Rows.Add(RowTA)
            End If

            ' When the connection is already open, the adapter leaves it open after Update.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            daVor6Teilarbeit.Update(dsStamm, "Vor6Teilarbeit")
            ' Marking the table unchanged means a later RejectChanges cannot undo this saved
            ' state.
            dsStamm.Tables("Vor6Teilarbeit").AcceptChanges()

            ' This block runs only after the first successful save of a new row. It restores the
            ' buttons and grids that btnNewtbpgArbeit_Click and setNewTA left off.
            If blnnewTA Then
                blnnewTA = False  'newTA ausschalten

                'Buttons wieder anzeigen
                btnNewtbpgArbeit.Enabled = True
                btnDeltbpgArbeit.Enabled = True
                btnPrinttbpgArbeit.Enabled = True
                btnExceltbpgArbeit.Enabled = True

                'neue TA-Verfahren selektieren
                If ugrTA.Rows.Count > 0 Then
                    ' The last grid row is taken to be the new sub-task.
                    rowakt = ugrTA.Rows(ugrTA.Rows.Count - 1)
                    ugrTA.ActiveRow = rowakt
                    ugrTA.ActiveRow.RefreshSortPosition()
                End If
                ' Re-sorting here moves the new row from the end of the grid to its sorted place.
                ugrTA.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)

                'umschalten
                ugrTA.Enabled = True
                ugrVerf.Enabled = True

            End If

        Catch ex As Exception
            ' This rolls back every pending edit in the table, including an added row. blnnewTA
            ' stays True, so a retry inserts again.
            MsgBox(ex.Message)
            dsStamm.Tables("Vor6Teilarbeit").RejectChanges()
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' blnedit is cleared whether the save succeeded or failed.
            blnedit = False

        End Try
    End Sub

    ''' <summary>
    ''' Disabling both grids stops a selection change from altering the key values while the new row
    ''' is edited. Only a successful save turns them back on.
    ''' </summary>
    Private Sub btnNewtbpgArbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewtbpgArbeit.Click
        ugrVerf.Enabled = False
        ugrTA.Enabled = False

        setNewTA()
    End Sub

    ''' <summary>
    ''' Deletes the active ugrTA row straight in the database, then reloads the whole table instead
    ''' of removing the DataRow.
    ''' </summary>
    Private Sub btnDeltbpgArbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeltbpgArbeit.Click
        Try
            If Not ugrTA.ActiveRow Is Nothing Then 'Löschen Datenzeile
                If DBConnection1.State = ConnectionState.Closed Then
                    DBConnection1.Open()
                End If

                ' OleDb binds ? markers by position, so the three AddWithValue calls must follow
                ' the WHERE order. The third key comes from the grid cell, not from intTA.
                strsql = strDelete & " FROM Vor6Teilarbeit WHERE ((IDHerkunft = ?) AND (IDVerfahren = ?) AND (IDTeilarbeit = ?))"
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("?", intVerfHerkunft)
                sqlCommand.Parameters.AddWithValue("?", intVerf)
                sqlCommand.Parameters.AddWithValue("?", ugrTA.ActiveRow.Cells("IDTeilarbeit").Value)
                sqlCommand.ExecuteNonQuery()

                ' Clear followed by Fill drops the deleted row and any unsaved edits before
                ' rereading.
                dsStamm.Tables("Vor6Teilarbeit").Clear()
                daVor6Teilarbeit.Fill(dsStamm, "Vor6Teilarbeit")

                ugrTA.Refresh()
                ' If rows remain, the first one is shown. If the table is now empty, setNewTA is
                ' called instead.
                If ugrTA.Rows.Count > 0 Then
                    'auf 1. Datenzeile stellen
                    ugrTA.ActiveRow = ugrTA.Rows(0)
                    fillTA()
                Else
                    'kein Verfahren vorhanden
                    setNewTA()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            blnedit = False
        End Try
    End Sub


    ''' <summary>
    ''' Re-fills the editor whenever the ugrTA selection settles on a row.
    ''' </summary>
    Private Sub ugrTA_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugrTA.AfterSelectChange

        If Not ugrTA.ActiveRow Is Nothing Then
            fillTA()
        End If
    End Sub

    ''' <summary>
    ''' With no active row, the key falls back to intpbIDFHerkunft and 1. The grid then jumps to its
    ''' first row and the flags and buttons are reset, or new-row mode starts when the grid is
    ''' empty.
    ''' </summary>
    Private Sub ugrVerf_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugrVerf.AfterSelectChange
        If Not ugrVerf.ActiveRow Is Nothing Then
            intVerfHerkunft = CInt(ugrVerf.ActiveRow.Cells("IDHerkunft").Value)
            intVerf = CInt(ugrVerf.ActiveRow.Cells("IDVerfahren").Value)
        Else
            intVerfHerkunft = intpbIDFHerkunft
            intVerf = 1
        End If

        If ugrTA.Rows.Count > 0 Then
            ugrTA.ActiveRow = ugrTA.Rows(0)
            fillTA()
            btnDeltbpgArbeit.Enabled = True
            btnNewtbpgArbeit.Enabled = True
            btnExceltbpgArbeit.Enabled = True
            btnPrinttbpgArbeit.Enabled = True
            blnnewTA = False
        Else
            setNewTA()
        End If
    End Sub

    ''' <summary>
    ''' Copies the machine's Mietsatz into ucbZTMietsatz, whose text the save stores when grpSachMot
    ''' is visible.
    ''' </summary>
    Private Sub ucbMasch_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbMasch.AfterCloseUp


        If Not ucbMasch.ActiveRow Is Nothing Then
            ucbZTMietsatz.Value = ucbMasch.ActiveRow.Cells("Mietsatz").Value
        End If
    End Sub

    ''' <summary>
    ''' The old filters are cleared first so conditions do not pile up across tariff changes. A
    ''' missing active row falls back to row 0 when rows exist.
    ''' </summary>
    Private Sub ucbLZ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbLZ.ValueChanged
        ucbArbeiter.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()
        ucbAnzahl.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()

        If ucbLZ.ActiveRow Is Nothing Then
            ' ActiveRow zurücksetzen
            If ucbLZ.Rows.Count > 0 Then
                ucbLZ.ActiveRow = ucbLZ.Rows(0)
            End If
        End If

        If Not ucbLZ.ActiveRow Is Nothing Then
            ' The worker and count combos are limited to rows with the chosen IDTarifNr. Setting
            ' ucbLEH.Value can then raise ucbLEH_ValueChanged.
            ucbArbeiter.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbLZ.ActiveRow.Cells("IDTarifNr").Value)
            ucbAnzahl.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbLZ.ActiveRow.Cells("IDTarifNr").Value)
            lblBezug.Text = CStr(ucbLZ.ActiveRow.Cells("BezugEinheit").Value)
            ucbLEH.Value = ucbLZ.ActiveRow.Cells("EinheitZeitID").Value
        End If

    End Sub

    ''' <summary>
    ''' IDMotormanuell equal to intFalse shows the count combo and hides the worker combo, and any
    ''' other value does the reverse. The save writes both fields either way.
    ''' </summary>
    Private Sub ucbLEH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbLEH.ValueChanged
        If Not ucbLEH.ActiveRow Is Nothing Then
            If CShort(ucbLEH.ActiveRow.Cells("IDMotormanuell").Value) = intFalse Then
                lblArbeiter.Visible = False
                ucbArbeiter.Visible = False
                lblAnzahl.Visible = True
                ucbAnzahl.Visible = True
            Else
                lblArbeiter.Visible = True
                ucbArbeiter.Visible = True
                lblAnzahl.Visible = False
                ucbAnzahl.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ucbLZ_ValueChanged for the piece tariff, and also presets the VAT checkbox and rate
    ''' that the save reads when grpUnternehmer is hidden.
    ''' </summary>
    Private Sub ucbStTarif_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbStTarif.ValueChanged
        ucbStLK.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()

        If ucbStTarif.ActiveRow Is Nothing Then
            ' ActiveRow zurücksetzen
            If ucbStTarif.Rows.Count > 0 Then
                ucbStTarif.ActiveRow = ucbStTarif.Rows(0)
            End If
        End If

        If Not ucbStTarif.ActiveRow Is Nothing Then
            ucbStLK.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbStTarif.ActiveRow.Cells("IDTarifNr").Value)
            lblStBezText.Text = CStr(ucbStTarif.ActiveRow.Cells("BezugEinheit").Value)
            ucbStEh.Value = ucbStTarif.ActiveRow.Cells("EinheitStueckID").Value
            cbMwSt.Checked = CBool(ucbStTarif.ActiveRow.Cells("MwSt").Value)
            ' A DBNull rate becomes the text "0", so the save's ucbStMwSt.Text path always has a
            ' value.
            If IsDBNull(ucbStTarif.ActiveRow.Cells("MwSt_pz").Value) Then
                ucbStMwSt.Text = "0"
            Else
                ucbStMwSt.Text = ucbStTarif.ActiveRow.Cells("MwSt_pz").Value.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies Sachkosten of the chosen wage row into uneStSachkost, which the save stores as
    ''' StckSachkosten.
    ''' </summary>
    Private Sub ucbStLK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbStLK.ValueChanged
        If Not ucbStLK.ActiveRow Is Nothing Then
            uneStSachkost.Value = ucbStLK.ActiveRow.Cells("Sachkosten").Value
        End If
    End Sub

    ''' <summary>
    ''' Copies WertMSaege into uneMS, which the save stores as ZeitMSZeit.
    ''' </summary>
    Private Sub ucbArbeiter_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbArbeiter.AfterCloseUp
        If Not ucbArbeiter.ActiveRow Is Nothing Then
            uneMS.Value = ucbArbeiter.ActiveRow.Cells("WertMSaege").Value
        End If
    End Sub

    ''' <summary>
    ''' Exports ugrVerf, not ugrTA, to a fixed file name inside strEXCELExportPath.
    ''' </summary>
    Private Sub btnExceltbpgArbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExceltbpgArbeit.Click
        Try
            UltraGridExcelExporter1.Export(ugrVerf, strEXCELExportPath & "\" & "VorgabeArbeitsverfahren.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The white background applies only to the preview. ResetAppearance in Finally restores the
    ''' default appearance as a whole, not only BackColor.
    ''' </summary>
    Private Sub btnPrinttbpgArbeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinttbpgArbeit.Click
        Try
            ugrVerf.DisplayLayout.Appearance.BackColor = Color.White
            ugrVerf.PrintPreview()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ugrVerf.DisplayLayout.ResetAppearance()
        End Try

    End Sub


End Class
