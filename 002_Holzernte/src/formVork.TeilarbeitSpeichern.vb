' Handles the partial-work tab of formVork. Saving copies the edited controls into a row of
' dsvork's M6Teilarbeit table and writes it through daM6Teilarbeit. Deleting runs a direct OLE DB
' DELETE, and the grid ugrTA, the index intTAIndex and the input fields are kept in step. After a
' save or delete, loadTeilarbeit reloads the rows and fillTA(intTAIndex) refills the controls, so
' intTAIndex must name a valid top-level grid row at that point. The flags blnnewTA, blnedit and
' blnMitTasteLoeschen are shared form state read and reset here. The combo handlers run
' loadclsTeilarbeit, ReadM6TeilarbeitLos, BerechneStueckmasse and Leistung to propose worker time,
' machine time or machine output for the chosen tariff.
Imports libHESchaft
Imports Infragistics.Win.UltraWinGrid


Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save path: get a row (new or found by key), copy every control into it with fixed fallbacks
    ''' for empty combos, add it if new, write through the adapter, then reload. Any exception
    ''' reverts the table's pending changes, and Finally always restores the cursor and clears
    ''' blnedit.
    ''' </summary>
    Private Sub btnSavetbpgArbeit_Click(sender As Object, e As System.EventArgs) Handles btnSavetbpgArbeit.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' inthieb serves both as the first key for Rows.Find and as the value written to
            ' IDHieb.
            inthieb = ucbHiebID.Value               'IDHieb auslesen

            If blnnewTA Then 'Neuer Datensatz
                ' NewRow gives a detached row. It joins the table only at the Rows.Add below,
                ' after all fields are set, so an exception before that leaves the table's rows
                ' untouched.
                RowTA = dsvork.Tables("M6Teilarbeit").NewRow()

            Else                'Datensatz bearbeiten

                ' Compares the type chosen in ucbTA with the type stored in the grid row at
                ' intTAIndex and calls delTeilarbeit when they differ. CInt of an empty combo
                ' value yields 0.
                If CInt(ucbTA.Value) <> CInt(ugrTA.Rows(intTAIndex).Cells("TeilarbeitArtID").Value) Then  'TA gewechselt, alte Filter löschen
                    delTeilarbeit()
                End If

                ' Rows.Find needs the table's primary key to be the two columns in this order,
                ' IDHieb then IDTeilarbeit. It returns Nothing when no row matches.
                Dim findTheseVals As Object() = {inthieb, intTA}                    'findet die Zeile mit allen Keys
                RowTA = dsvork.Tables("M6Teilarbeit").Rows.Find(findTheseVals)

            End If

            ' When Find has no row for the key pair, the save stops before any database call.
            ' Finally still resets the cursor and blnedit.
            If RowTA Is Nothing Then
                MsgBox("Keine Zeile für Update gefunden!")
                Exit Sub
            End If

            RowTA("IDHieb") = inthieb
            RowTA("IDTeilarbeit") = intTA

            ' Empty combos fall back to fixed IDs: type 1, Einsatz 1, Lohnform 3, Begrenzungsart
            ' 0.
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

            If IsNothing(ucbBegr.Value) Then 'Begrenzung
                RowTA("BegrenzungsartID") = 0
            Else
                RowTA("BegrenzungsartID") = ucbBegr.Value
            End If

            ' When Begrenzungsart is 3, the limit comes from ucbHKSB, or 0 if that is empty.
            ' Otherwise it comes from nudBHD. Example: ucbBegr = 3 with ucbHKSB empty stores 0,
            ' and ucbBegr = 2 stores nudBHD.Value. An empty ucbBegr gives CInt 0 and takes the
            ' nudBHD path.
            If CInt(ucbBegr.Value) = 3 AndAlso IsNothing(ucbHKSB.Value) Then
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

            ' The visible group box picks the source of the tool and machine rates: the EST fields
            ' or the normal-rate fields.
            If grpEST.Visible = True Then 'ESTGeräte
                RowTA("ESTSeilZeitWerkzeug_EURh") = uneESTWZGFakt.Value
                RowTA("ZeitESTMSSatz_EURh") = uneESTMSSatz.Value
            Else 'Normaler Lohnsatz
                RowTA("ESTSeilZeitWerkzeug_EURh") = uneWZGFakt.Value
                RowTA("ZeitESTMSSatz_EURh") = uneMSSatz.Value
            End If

            If grpSachMot.Visible = True Then
                ' The combo's Text, not its Value, is stored. A text the column cannot convert
                ' raises an exception, which lands in Catch and rejects the changes.
                RowTA("SeilZeitMietsatz_EURMAS") = ucbZTMietsatz.Text
            Else
                RowTA("SeilZeitMietsatz_EURMAS") = uneMietsatz.Value
            End If

            RowTA("ESTSeilGfaktArbeiter_CtMin") = uneESTSeilG.Value
            ' For piece wage, the hourly wage is stored as 1 and LNK comes from nudStLNK.
            ' Otherwise CSng converts the wage combo text, and empty or non-numeric text throws
            ' into Catch.
            If grpStckLohn.Visible = True Then
                RowTA("ZeitESTLohn_EURh") = 1
                RowTA("LNK_pz") = nudStLNK.Value
            Else
                If grpEST.Visible = True Then 'ESTGeräte
                    RowTA("ZeitESTLohn_EURh") = CSng(ucbLohnEST.Text)
                    RowTA("LNK_pz") = nudESTLNKPZ.Value
                Else
                    RowTA("ZeitESTLohn_EURh") = CSng(ucbLohn.Text)
                    RowTA("LNK_pz") = nudLNKPZ.Value
                End If
            End If

            RowTA("ESTSeilGarantieLohn_EURh") = uneGarantieLohn.Value
            RowTA("ESTSeilVerdienstGrenze_EURh") = uneVerdienstGr.Value

            RowTA("ESTSockellohn_EURh") = uneSockel.Value 'Sockellohn

            RowTA("ESTSeilZeitgrad_pz") = nudZeitgrad.Value
            RowTA("ESTZuschlagA_pz") = uneZuAbA.Value
            RowTA("ESTZuschlagSth_pz") = nudStammhp.Value
            RowTA("ESTVorliefEntfIL_m") = nudVorliefentfIL.Value
            RowTA("ESTVorliefEntfIS_m") = nudVorliefentfIS.Value
            RowTA("ESTStosslaengeIS_m") = nudStossl.Value

            ' The checkbox is stored as the integer pair intTrue/intFalse. intchecked is reused
            ' below for the MwSt flag.
            If cbHandentr.Checked Then
                intchecked = intTrue
            Else
                intchecked = intFalse
            End If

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


            ' The MwSt flag and rate come from the contractor group when it is visible, otherwise
            ' from cbMwSt and the text of ucbStMwSt. Both branches set intchecked before it is
            ' written to MwSt.
            If grpUnternehmer.Visible = True Then
                If cbUMwSt.Checked = True Then
                    intchecked = intTrue
                Else
                    intchecked = intFalse
                End If
                RowTA("MwSt_pz") = uneMWST.Value
            Else
                If cbMwSt.Checked = True Then
                    intchecked = intTrue
                Else
                    intchecked = intFalse
                End If
                RowTA("MwSt_pz") = ucbStMwSt.Text
            End If
            RowTA("MwSt") = intchecked
            If grpDuV.Visible = True Then
                RowTA("Rotte") = nudStGrp.Value
            Else
                RowTA("Rotte") = nudGruppe.Value
            End If

            ' Machine, reference-unit ID and surcharge come either from the piece-wage controls or
            ' from the time-wage controls. The reference ID is the active tariff row's
            ' EinheitBezugID, or 0 with no active row.
            If grpStckLohn.Visible = True Then 'Stücklohn
                RowTA("ZeitStckMaschineID") = ucbStMasch.Value
                If Not (ucbStTarif.ActiveRow Is Nothing) Then
                    RowTA("ZeitStckBezugID") = ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value
                Else
                    RowTA("ZeitStckBezugID") = 0 'Nothing
                End If
                RowTA("ZeitStckZuschlag_pz") = nudStZuAbschl.Value
            Else 'grpStkLohn

                RowTA("ZeitStckMaschineID") = ucbMasch.Value
                If Not (ucbLZ.ActiveRow Is Nothing) Then
                    RowTA("ZeitStckBezugID") = ucbLZ.ActiveRow.Cells("EinheitBezugID").Value
                Else
                    RowTA("ZeitStckBezugID") = 0 'Nothing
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
            ' and 0 is stored if none is enabled. Example: nud30 disabled and nudArb enabled
            ' stores nudArb.Value, even when nudArbp is enabled too.
            If nud30.Enabled = True Then
                RowTA("SeilZuschlagAodArb") = nud30.Value
            Else
                If nudArb.Enabled = True Then
                    RowTA("SeilZuschlagAodArb") = nudArb.Value
                Else
                    If nudArbp.Enabled = True Then
                        RowTA("SeilZuschlagAodArb") = nudArbp.Value
                    Else
                        RowTA("SeilZuschlagAodArb") = 0
                    End If
                End If
            End If

            ' Same priority rule as above: nudMSm first, then nudMSp, else 0.
            If nudMSm.Enabled = True Then
                RowTA("SeilZuschlagBodMS") = nudMSm.Value
            Else
                If nudMSp.Enabled = True Then
                    RowTA("SeilZuschlagBodMS") = nudMSp.Value
                Else
                    RowTA("SeilZuschlagBodMS") = 0
                End If
            End If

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

            ' The save always stores 0 for StckAnzahl, and also for ZeitAnzahl below.
            RowTA("StckAnzahl") = 0
            ' A typed entry that matches no list item leaves Value as Nothing. The text is then
            ' parsed by CDbl in the current culture, and empty text gives 0. Non-numeric text
            ' throws into Catch.
            If IsNothing(ucbStLK.Value) Then   'String ==> double wandeln
                If String.IsNullOrEmpty(ucbStLK.Text) Then
                    RowTA("StckLohnKosten") = 0
                Else
                    RowTA("StckLohnKosten") = CDbl(ucbStLK.Text)
                End If
            Else                   'Zahlenwert
                RowTA("StckLohnKosten") = ucbStLK.Value
            End If
            RowTA("StckSachkosten") = uneStSachkost.Value 'single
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


            ' Same Value-or-typed-text rule as for the piece-wage cost: empty text gives 0.
            If IsNothing(ucbArbeiter.Value) Then
                If String.IsNullOrEmpty(ucbArbeiter.Text) Then
                    RowTA("ZeitArbZeit") = 0
                Else
                    RowTA("ZeitArbZeit") = CDbl(ucbArbeiter.Text)
                End If
            Else
                RowTA("ZeitArbZeit") = ucbArbeiter.Value
            End If
            RowTA("ZeitMSZeit") = uneMS.Value

            If IsNothing(ucbAnzahl.Value) Then
                If String.IsNullOrEmpty(ucbAnzahl.Text) Then
                    RowTA("ZeitLeistungMaschine") = 0
                Else
                    RowTA("ZeitLeistungMaschine") = CDbl(ucbAnzahl.Text)
                End If
            Else
                RowTA("ZeitLeistungMaschine") = ucbAnzahl.Value
            End If
            RowTA("ZeitSonstKosten_EUR") = nudSoKo.Value

            ' Only a new row is added. An edited row already belongs to the table.
            If blnnewTA Then
                dsvork.Tables("M6Teilarbeit").Rows.Add(RowTA)
            End If

            ' State 0 is ConnectionState.Closed, so the shared connection is opened only when it
            ' is closed.
            If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()

            ' The adapter writes the added or modified row. AcceptChanges then marks the whole
            ' table as unchanged, so a later RejectChanges cannot undo this save.
            Me.daM6Teilarbeit.Update(dsvork, "M6Teilarbeit")
            dsvork.Tables("M6Teilarbeit").AcceptChanges()

            ' On the first save of a new entry, the form leaves new-entry mode and re-enables the
            ' tab's buttons and the grid. It then activates the last grid row and sets intTAIndex
            ' to it, taking that row as the new entry, and re-sorts.
            If blnnewTA = True Then
                blnnewTA = False
                btnNewtbpgArbeit.Enabled = True
                btnDeltbpgArbeit.Enabled = True
                btnVolInfotbpgArbeit.Enabled = True
                btnBertbpgArbeit.Enabled = True
                btnExceltbpgArbeit.Enabled = True
                btnPrinttbpgArbeit.Enabled = True
                grpSelArbeit.Enabled = True 'TASelektion
                btnAufarbVerm.Enabled = True
                btnZuschlagB.Enabled = True
                btnSeilZuB.Enabled = True
                btnStkEST.Enabled = True
                btnLosTA.Enabled = True
                ugrTA.Enabled = True

                If ugrTA.Rows.Count >= 1 Then
                    rowakt = ugrTA.Rows(ugrTA.Rows.Count - 1)
                    intTAIndex = ugrTA.Rows.Count - 1
                    ugrTA.ActiveRow = rowakt
                    ugrTA.ActiveRow.RefreshSortPosition()
                    rowakt.Expanded = True
                End If
                ugrTA.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)

            End If


            ' Reloading replaces the fields with the stored values, including solver results, for
            ' the row at intTAIndex.
            loadTeilarbeit() 'Teilarbeiten, inkl.Solver-Ergebnisse neu einlesen
            fillTA(intTAIndex)

            blnBegr = False
            ' blnBegr is reset before setEinKZ books code 5 for the current Hieb.
            setEinKZ(CInt(ucbHiebID.Value), 5) 'Hiebspunkttyp buchen

        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges reverts every pending change in the table, including a new row already
            ' added above.
            dsvork.Tables("M6Teilarbeit").RejectChanges()

        Finally
            Cursor.Current = Cursors.Default
            blnedit = False
        End Try

    End Sub
    Private Sub btnNewtbpgArbeit_Click(sender As Object, e As System.EventArgs) Handles btnNewtbpgArbeit.Click

        setNewTA()

    End Sub

    ''' <summary>
    ''' Runs delTeilarbeit first with blnMitTasteLoeschen set. It then deletes the database row
    ''' whose IDHieb and IDTeilarbeit match the grid row at intTAIndex, reloads, and either refills
    ''' the fields or switches to new-entry mode when no rows remain.
    ''' </summary>
    Private Sub btnDeltbpgArbeit_Click(sender As Object, e As System.EventArgs) Handles btnDeltbpgArbeit.Click
        Try
            If ugrTA.ActiveRow IsNot Nothing Then

                blnMitTasteLoeschen = True
                delTeilarbeit()

                inthieb = ucbHiebID.Value

                If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()

                ' OleDb binds ? placeholders by position, so the two parameters must be added in
                ' the order IDHieb, IDTeilarbeit. Their names are not used for matching.
                strsql = strDelete & " FROM M6Teilarbeit " & "WHERE ((IDHieb = ?) AND (IDTeilarbeit = ?))"
                sqlCommand = New System.Data.OleDb.OleDbCommand(strsql, clsDB.DBConnection1)
                sqlCommand.Parameters.AddWithValue("@IDHieb", inthieb)
                sqlCommand.Parameters.AddWithValue("@IDTeilarbeit", ugrTA.Rows.Item(intTAIndex).Cells("IDTeilarbeit").Value)
                sqlCommand.ExecuteNonQuery()

                ' blnfirstload is set before loadTeilarbeit runs.
                blnfirstload = True

                loadTeilarbeit()

                If ugrTA.Rows.Count > 0 Then
                    fillTA(intTAIndex)
                Else
                    setNewTA()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            blnedit = False
        End Try

    End Sub 'TAdel

    ''' <summary>
    ''' After the grid removes rows, the pending deletions in M6TeilarbeitLos are written through
    ''' their own adapter and the delete flag is cleared. On failure, those table changes are
    ''' rejected. Finally re-activates the row at intTAIndex.
    ''' </summary>
    Private Sub ugrTA_AfterRowsDeleted(sender As Object, e As System.EventArgs) Handles ugrTA.AfterRowsDeleted
        Try
            If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()

            daM6TeilarbeitLos.Update(dsvork.Tables("M6TeilarbeitLos"))
            blnMitTasteLoeschen = False

        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("M6TeilarbeitLos").RejectChanges()
        Finally
            ugrTA.Rows(intTAIndex).Activate()
        End Try
    End Sub 'delrows

    ''' <summary>
    ''' Selecting a child row maps to its parent's index, so intTAIndex always refers to a top-level
    ''' row. With nothing active, a non-negative intTAIndex re-activates that row. Then the fields
    ''' are filled, or cleared when the index is negative.
    ''' </summary>
    Private Sub ugrTA_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugrTA.AfterSelectChange
        If ugrTA.ActiveRow IsNot Nothing Then
            If ugrTA.ActiveRow.HasParent Then
                intTAIndex = ugrTA.ActiveRow.ParentRow.Index
            Else
                intTAIndex = ugrTA.ActiveRow.Index
            End If
        ElseIf intTAIndex >= 0 Then
            ugrTA.Rows(intTAIndex).Activate()
        End If

        If intTAIndex >= 0 Then
            fillTA(intTAIndex)
        Else
            clearTA()
        End If

    End Sub 'TAselChange

    ''' <summary>
    ''' Choosing a machine copies its rent rate into ucbZTMietsatz. For a machine ID above 0, it
    ''' rebuilds the class data and asks Leistung for proposals, but only when a time tariff is
    ''' active whose tariff ID is above 0 and whose EinheitBezugID is not 3. Unlike the tariff
    ''' handler, blnOut is not checked here.
    ''' </summary>
    Private Sub ucbMasch_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbMasch.AfterCloseUp
        Dim sngOut As Single
        Dim sngOut2 As Single
        Dim sngOut3 As Single
        Dim blnOut As Boolean

        If Not ucbMasch.ActiveRow Is Nothing Then
            ucbZTMietsatz.Value = ucbMasch.ActiveRow.Cells("Mietsatz").Value
            If CInt(ucbMasch.ActiveRow.Cells("IDMasch").Value) > 0 Then

                ' The calls run in this order: load the Teilarbeit object, read its lots, compute
                ' piece sizes, then load the cost object and call Leistung.
                loadclsTeilarbeit()
                ReadM6TeilarbeitLos(inthieb, cTeilarbeit)
                BerechneStueckmasse(inthieb, cTeilarbeit)

                If ucbLZ.ActiveRow IsNot Nothing Then
                    ' In VB, Not binds tighter than And, so this reads (Not (EinheitBezugID = 3))
                    ' And (IDTarifNr > 0). And does not short-circuit, so both CInt conversions
                    ' always run.
                    If Not CInt(ucbLZ.ActiveRow.Cells("EinheitBezugID").Value) = 3 And CInt(ucbLZ.ActiveRow.Cells("IDTarifNr").Value) > 0 Then
                        loadclscKostenZeit()
                        Leistung(cKostenZeit, sngOut, sngOut2, sngOut3, blnOut)
                        ' A visible ucbAnzahl takes the machine output (sngOut3). Otherwise the
                        ' worker time (sngOut) and machine time (sngOut2) are filled.
                        If ucbAnzahl.Visible = True Then
                            If IsDBNull(sngOut3) = False Then
                                ucbAnzahl.Value = sngOut3
                            End If
                        Else
                            If IsDBNull(sngOut) = False Then
                                ucbArbeiter.Value = sngOut
                            End If
                            If IsDBNull(sngOut2) = False Then
                                uneMS.Value = sngOut2
                            End If
                        End If
                    End If
                End If

            End If

        End If

    End Sub 'ucbMasch_AfterCloseUp
    ''' <summary>
    ''' Choosing a tariff with an ID above 0 rebuilds the class data. For EinheitBezugID other than
    ''' 3, it writes Leistung's proposals only when blnOut comes back False.
    ''' </summary>
    Private Sub ucbLZ_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbLZ.AfterCloseUp
        Dim sngOut As Single
        Dim sngOut2 As Single
        Dim sngOut3 As Single
        Dim blnOut As Boolean
        blnOut = False
        If ucbLZ.ActiveRow IsNot Nothing Then
            If CInt(ucbLZ.ActiveRow.Cells("IDTarifNr").Value) > 0 Then

                loadclsTeilarbeit()
                ReadM6TeilarbeitLos(inthieb, cTeilarbeit)
                BerechneStueckmasse(inthieb, cTeilarbeit)

                If Not CInt(ucbLZ.ActiveRow.Cells("EinheitBezugID").Value) = 3 Then
                    loadclscKostenZeit()
                    Leistung(cKostenZeit, sngOut, sngOut2, sngOut3, blnOut)
                    If Not blnOut = True Then
                        If ucbAnzahl.Visible = True Then
                            If IsDBNull(sngOut3) = False Then
                                ucbAnzahl.Value = sngOut3
                            End If
                        Else
                            'wenn ucbAnzahl invisible
                            If IsDBNull(sngOut) = False Then
                                ucbArbeiter.Value = sngOut
                            End If

                            If IsDBNull(sngOut2) = False Then
                                uneMS.Value = sngOut2
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub 'ucbLZ_AfterCloseUp

    ''' <summary>
    ''' Clears and then reapplies the IDTarifNr filter on ucbArbeiter and ucbAnzahl, so both list
    ''' only the values of the selected tariff. With no active row, the first tariff row is
    ''' activated when one exists.
    ''' </summary>
    Private Sub ucbLZ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbLZ.ValueChanged
        ucbArbeiter.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()
        ucbAnzahl.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()
        If ucbLZ.ActiveRow Is Nothing Then
            If ucbLZ.Rows.Count > 0 Then
                ucbLZ.ActiveRow = ucbLZ.Rows(0)
            End If
        End If

        If Not (ucbLZ.ActiveRow Is Nothing) Then
            ucbArbeiter.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbLZ.ActiveRow.Cells("IDTarifNr").Value)
            ucbAnzahl.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbLZ.ActiveRow.Cells("IDTarifNr").Value)

            ' The tariff row also supplies the reference-unit label and the time unit written to
            ' ucbLEH.
            lblBezug.Text = ucbLZ.ActiveRow.Cells("BezugEinheit").Value
            ucbLEH.Value = ucbLZ.ActiveRow.Cells("EinheitZeitID").Value
            ' FirstRow activates the first row left after filtering. Its value then becomes the
            ' combo's value, and the combo keeps its current value if no row remains.
            ucbAnzahl.PerformAction(UltraComboAction.FirstRow) 'ersten Eintrag auswählen und Spaltenbreite einstellen
            If ucbAnzahl.ActiveRow IsNot Nothing Then
                ucbAnzahl.Value = ucbAnzahl.ActiveRow.Cells("WertLeistungMaschine").Value '      Leistung
            End If
            ucbArbeiter.PerformAction(UltraComboAction.FirstRow)
            If ucbArbeiter.ActiveRow IsNot Nothing Then
                ucbArbeiter.Value = ucbArbeiter.ActiveRow.Cells("WertArbeiter").Value
            End If
        End If

    End Sub

End Class
