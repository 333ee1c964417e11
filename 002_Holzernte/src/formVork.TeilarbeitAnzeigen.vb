Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Arbeitsverfahren (Teilarbeiten)"

    ''' <summary>
    ''' Zeigt die Teilarbeit der Zeile intIndex von ugrTA in den Eingabefeldern; Gegenstück zu
    ''' btnSavetbpgArbeit_Click. Felder, die je nach sichtbarer Gruppe gespeichert werden, erhalten
    ''' den Wert in allen Gruppen. Die Tarife werden vor den von ihnen abhängigen Werten gesetzt.
    ''' </summary>
    Private Sub fillTA(ByVal intIndex As Integer)
        Try
            ' An index outside ugrTA.Rows throws here, before any field or ID changes, and the
            ' Catch below only shows the message.
            Dim rowTA As UltraGridRow = ugrTA.Rows(intIndex)
            ' intTA, intArbID and intEinsatz are form state shared with other handlers. intTA keys
            ' the Stückmasse query and new Stücksatz rows, and ucbTA_AfterCloseUp compares against
            ' intArbID.
            intTA = CInt(rowTA.Cells("IDTeilarbeit").Value)
            intArbID = CInt(rowTA.Cells("TeilarbeitArtID").Value)
            intEinsatz = CInt(rowTA.Cells("EinsatzID").Value)
            ' Called after the IDs are stored and before any field is filled, so the values
            ' assigned below are what stay in the controls.
            clearTA()                                   'setzt lblArbID, ucbTA und ucbEinsatz

            ' Setting the value can raise ucbLohnform_ValueChanged. That handler switches between
            ' grpZeitlohn, grpStckLohn and grpEST and calls showUnternehmer, so the matching
            ' groups are visible before their fields are filled.
            ucbLohnform.Value = rowTA.Cells("LohnformID").Value
            ' CDec on a DBNull cell throws. The Catch then leaves every later field with its
            ' previous contents, while the fields above already show the new row.
            nudFLAnt.Value = CDec(rowTA.Cells("Flaechenanteil_pz").Value)
            ucbBegr.Value = rowTA.Cells("BegrenzungsartID").Value
            ' The single Begrenzung column holds a class for selection 3 and a diameter otherwise.
            ' Val reads the leading number of its text, so "12.5" gives 12.5 and text with no
            ' leading number gives 0. CInt then rounds half to even, so 2.5 becomes 2.
            If CInt(ucbBegr.Value) = 3 Then
                ucbHKSB.Value = CInt(Val(rowTA.Cells("Begrenzung").Value))
            Else
                nudBHD.Value = CDec(Val(rowTA.Cells("Begrenzung").Value))
            End If
            ' ucbBegr is set before this branch, so its ValueChanged handler has already shown
            ' either ucbHKSB or nudBHD.
            ucbBauB.Value = rowTA.Cells("BaID").Value

            'Tarife
            ucbTarif.Value = rowTA.Cells("SeilTarifID").Value
            ucbStTarif.Value = rowTA.Cells("StckTarifID").Value
            ucbLZ.Value = rowTA.Cells("ZeitTarifID").Value

            uneESTSeilGSach.Value = rowTA.Cells("ESTSeilGfaktMS_CtMin").Value
            uneESTWZGFakt.Value = rowTA.Cells("ESTSeilZeitWerkzeug_EURh").Value
            uneWZGFakt.Value = rowTA.Cells("ESTSeilZeitWerkzeug_EURh").Value
            uneESTMSSatz.Value = rowTA.Cells("ZeitESTMSSatz_EURh").Value
            uneMSSatz.Value = rowTA.Cells("ZeitESTMSSatz_EURh").Value
            ucbZTMietsatz.Value = rowTA.Cells("SeilZeitMietsatz_EURMAS").Value
            uneMietsatz.Value = rowTA.Cells("SeilZeitMietsatz_EURMAS").Value
            uneESTSeilG.Value = rowTA.Cells("ESTSeilGfaktArbeiter_CtMin").Value
            ' Assigned through Text with CStr, so the number is formatted with the current
            ' culture. For example, 23.5 appears as "23,5" under a German culture.
            ucbLohn.Text = CStr(rowTA.Cells("ZeitESTLohn_EURh").Value)
            ucbLohnEST.Text = CStr(rowTA.Cells("ZeitESTLohn_EURh").Value)
            nudLNKPZ.Value = CDec(rowTA.Cells("LNK_pz").Value)
            nudStLNK.Value = CDec(rowTA.Cells("LNK_pz").Value)
            nudESTLNKPZ.Value = CDec(rowTA.Cells("LNK_pz").Value)
            uneGarantieLohn.Value = rowTA.Cells("ESTSeilGarantieLohn_EURh").Value
            uneVerdienstGr.Value = rowTA.Cells("ESTSeilVerdienstGrenze_EURh").Value
            uneSockel.Value = rowTA.Cells("ESTSockellohn_EURh").Value
            nudZeitgrad.Value = CDec(rowTA.Cells("ESTSeilZeitgrad_pz").Value)
            uneZuAbA.Value = rowTA.Cells("ESTZuschlagA_pz").Value
            nudStammhp.Value = CDec(rowTA.Cells("ESTZuschlagSth_pz").Value)
            nudVorliefentfIL.Value = CDec(rowTA.Cells("ESTVorliefEntfIL_m").Value)
            nudVorliefentfIS.Value = CDec(rowTA.Cells("ESTVorliefEntfIS_m").Value)
            nudStossl.Value = CDec(rowTA.Cells("ESTStosslaengeIS_m").Value)
            ' CBool turns any nonzero numeric value into True and 0 into False.
            cbHandentr.Checked = CBool(rowTA.Cells("ESTEntrindetManuell").Value)
            ucbHeKlasse.Value = rowTA.Cells("ESTEntrindAbKlasseID").Value
            nudImSaft.Value = CDec(rowTA.Cells("ESTEntrindimSaft_pz").Value)
            nudaSaft.Value = CDec(rowTA.Cells("ESTEntrindausserSaft_pz").Value)
            nudnach.Value = CDec(rowTA.Cells("ESTEntrindnachtraeglich_pz").Value)
            nudUZ.Value = CDec(rowTA.Cells("UnternehmerZu_pz").Value)

            uneMWST.Value = rowTA.Cells("MwSt_pz").Value
            ucbStMwSt.Text = CStr(rowTA.Cells("MwSt_pz").Value)
            cbUMwSt.Checked = CBool(rowTA.Cells("MwSt").Value)
            cbMwSt.Checked = CBool(rowTA.Cells("MwSt").Value)
            nudStGrp.Value = CDec(rowTA.Cells("Rotte").Value)
            nudGruppe.Value = CDec(rowTA.Cells("Rotte").Value)

            ucbStMasch.Value = rowTA.Cells("ZeitStckMaschineID").Value
            ucbMasch.Value = rowTA.Cells("ZeitStckMaschineID").Value
            nudStZuAbschl.Value = CDec(rowTA.Cells("ZeitStckZuschlag_pz").Value)
            nudLZuAb.Value = CDec(rowTA.Cells("ZeitStckZuschlag_pz").Value)
            nudFaktMas.Value = CDec(rowTA.Cells("ZeitFASproMAS").Value)

            nudEntf.Value = CDec(rowTA.Cells("SeilRueckEntf").Value)
            nudSeilKorr.Value = CDec(rowTA.Cells("SeilKorrFakt").Value)
            nud30.Value = CDec(rowTA.Cells("SeilZuschlagAodArb").Value)
            nudArb.Value = CDec(rowTA.Cells("SeilZuschlagAodArb").Value)
            nudArbp.Value = CDec(rowTA.Cells("SeilZuschlagAodArb").Value)
            nudMSm.Value = CDec(rowTA.Cells("SeilZuschlagBodMS").Value)
            nudMSp.Value = CDec(rowTA.Cells("SeilZuschlagBodMS").Value)

            ucbStEh.Value = rowTA.Cells("StckEinheitID").Value
            ucbStLK.Value = rowTA.Cells("StckLohnKosten").Value
            uneStSachkost.Value = rowTA.Cells("StckSachkosten").Value
            nudDauer.Value = CDec(rowTA.Cells("StckDauer_h").Value)

            ucbLEH.Value = rowTA.Cells("ZeitEinheitID").Value
            ucbArbeiter.Value = rowTA.Cells("ZeitArbZeit").Value
            uneMS.Value = rowTA.Cells("ZeitMSZeit").Value
            ucbAnzahl.Value = rowTA.Cells("ZeitLeistungMaschine").Value
            nudSoKo.Value = CDec(rowTA.Cells("ZeitSonstKosten_EUR").Value)

            ' Reset on every load whatever the loaded Begrenzungsart is. Only ucbBegr_AfterCloseUp
            ' sets it to True, for selections 1 and 2.
            blnBegr = False
        Catch ex As Exception
            ' The error is only shown. The caller carries on with a partly filled form.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Schließt die Zusatztabellen der Teilarbeit (Los-Zuordnung, Zuschläge, Stücksätze,
    ''' Tarif-Info, Vorlage, Stückvolumen) und gibt die Eingaben wieder frei.
    ''' </summary>
    Private Sub closeTAGrids()
        ' The groups are hidden first. btnTALosEsc_Click is then called with Nothing for sender
        ' and e, so that handler must not read either argument.
        grpZuschlagB.Visible = False
        grpZuBAufarb.Visible = False
        grpStSaEST.Visible = False
        grpTarifInfo.Visible = False
        grpEinArv.Visible = False
        grpStueckmasse.Visible = False
        btnTALosEsc_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Löscht die Daten der Stufen 3 bis 6 des Hiebes (Güte, Lose, Preise, Teilarbeiten) vor der
    ''' Kopie aus einem Modellhieb. False bei einem Fehler.
    ''' </summary>
    Private Function deleteTeilDaten(ByVal intHiebID As Integer) As Boolean
        Try
            ' Tables are emptied from stage 6 down to stage 3 in the listed order. If one delete
            ' throws, the tables before it are already empty and those after it are untouched.
            For Each strTabelle As String In New String() {"M6ZuschlagBaumESTuKSV", "M6ZuschlagBaumWV", "M6TeilarbeitLos",
                    "M6ESTStuecksaetze", "M6Teilarbeit", "M5ZuAbschlag", "M5LosWert", "M5KLPreise", "M5Holzpreise",
                    "M4Los", "M4EnergieHolzNutzung", "M3GueteIL", "M3GueteStamm", "M3GueteBHD"}
                clsDB.DeleteTabelleHieb(strTabelle, intHiebID)
            Next
            Return True
        Catch ex As Exception
            ' The exception is dropped without a message. The caller only learns of the failure
            ' from the False result.
            Return False
        End Try
    End Function

    Private Sub tbpgvorArbeit_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbpgvorArbeit.Validated
        ' Keeps the tab that is selected once the Arbeit page has validated.
        tbpg1 = tbctrlVork.SelectedTab
    End Sub

    Private Sub grpArbVerf_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpArbVerf.Enter, grpUmfang.Enter,
            grpZeitlohn.Enter, grpStckLohn.Enter, grpUnternehmer.Enter
        ' VB identifiers ignore case, so this is the same flag as blnEdit in the Lohnform
        ' handlers. Entering any of the five groups marks the form as edited, even if nothing is
        ' changed afterwards.
        blnedit = True
    End Sub

    ''' <summary>
    ''' Mit dem Zeitbedarf des Arbeiters wird der Motorsägen-Zeitbedarf derselben Tarifzeile übernommen.
    ''' </summary>
    Private Sub ucbArbeiter_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbArbeiter.AfterCloseUp
        If Not ucbArbeiter.ActiveRow Is Nothing Then
            ' Runs only when the dropdown closes with a row active. fillTA sets uneMS directly
            ' from ZeitMSZeit and does not pass through here.
            uneMS.Value = ucbArbeiter.ActiveRow.Cells("WertMSaege").Value
        End If
    End Sub

    ''' <summary>
    ''' Eine Teilarbeit wird über "löschen" entfernt (mit ihren Losen, Zuschlägen und Stücksätzen);
    ''' mit der Entf-Taste lassen sich nur zugeordnete Lose löschen.
    ''' </summary>
    Private Sub ugrTA_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles ugrTA.BeforeRowsDeleted
        For Each rowDel As UltraGridRow In e.Rows
            ' A row without a parent is a Teilarbeit. If the selection mixes Teilarbeiten with
            ' child Los rows, the whole deletion is cancelled, including the Los rows.
            If Not rowDel.HasParent Then
                MsgBox("Bitte löschen Sie die Teilarbeit über 'löschen TA'!", MsgBoxStyle.Exclamation, "Achtung")
                e.Cancel = True
                Exit Sub
            End If
        Next
    End Sub

    Private Sub btnTAlarge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTAlarge.Click
        ' Stretches the grid to the bottom of the page's client area. BringToFront makes it cover
        ' the controls it now overlaps.
        ugrTA.Height = tbpgvorArbeit.ClientSize.Height - ugrTA.Top
        ugrTA.BringToFront()
        btnTAlarge.Visible = False
        btnTAsmall.Visible = True
        btnTAsmall.BringToFront()
    End Sub

    Private Sub btnTAsmall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTAsmall.Click
        ' Goes back to a fixed height of 170, not to the height the grid had before it was
        ' enlarged.
        ugrTA.Height = 170
        btnTAsmall.Visible = False
        btnTAlarge.Visible = True
    End Sub

    Private Sub btnExceltbpgArbeit_Click(sender As Object, e As EventArgs) Handles btnExceltbpgArbeit.Click
        'Auflisten der Teilarbeiten in Excel
        Try
            Dim blnOK As Boolean = False
            Dim strDateiName As String = String.Format("{0}\Teilarbeiten.xls", clsDB.strEXCELExportPath)
            ' The dialog only appears when the default file already exists, so the user can pick
            ' another name or overwrite. Otherwise the default path is used without asking.
            If My.Computer.FileSystem.FileExists(strDateiName) Then
                Dim opSaveAs As New SaveFileDialog
                opSaveAs.Filter = "Excel-Dateien (*.xls)|*.xls"
                opSaveAs.Title = "Speichern der Excel-Exportdatei"
                opSaveAs.FileName = strDateiName
                If opSaveAs.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    strDateiName = opSaveAs.FileName
                Else
                    strDateiName = String.Empty
                    ' blnOK marks a cancelled dialog, so the empty name that follows does not
                    ' trigger the failure message below.
                    blnOK = True
                End If
            End If

            If strDateiName <> String.Empty Then
                ' Exports the grid as it is currently shown.
                UltraGridExcelExporter1.Export(ugrTA, strDateiName)
                MsgBox("Datei exportiert nach: " & strDateiName)
            ElseIf blnOK = False Then
                MsgBox("Dateiexport schlug fehl, kein korrekter Datei-Pfad/Name " & strDateiName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Berechnet die Stückvolumina der aktuellen Teilarbeit (WORK.M6Stueckmasse) und zeigt sie.
    ''' </summary>
    Private Sub btnVolInfotbpgArbeit_Click(sender As Object, e As EventArgs) Handles btnVolInfotbpgArbeit.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' This order matters: the Teilarbeit is loaded, its Lose are read and the Stückmasse
            ' is computed before the query below reads the results.
            inthieb = CInt(ucbHiebID.Value)
            loadclsTeilarbeit()
            clsDB.ReadM6TeilarbeitLos(inthieb, cTeilarbeit)
            clsM6.BerechneStueckmasse(inthieb, cTeilarbeit)

            ' Fill appends to an existing table. Clearing it first stops rows of an earlier
            ' Teilarbeit from staying in the grid.
            If dsvork.Tables.Contains("M6Stueckmasse") Then dsvork.Tables("M6Stueckmasse").Clear()
            If clsDB.UserDBConnection1.State = ConnectionState.Closed Then clsDB.UserDBConnection1.Open()
            strsql = "SELECT BaumartID, BaumartName, Stueckzahl, Bhd_cmmR, VolumenBaum_EfmoR, VolumenSorten_EfmoR, " &
                     "VolumenVerwertet_EfmoR, VolumenVerwertet_EfmmR, StueckzahlXlang, BHDXlang_cmmR, VolumenBaumXlang_EfmoR " &
                     "FROM M6Stueckmasse WHERE IDTeilarbeit = ? ORDER BY BaumartID"
            daM6Stueckmasse = New OleDbDataAdapter(strsql, clsDB.UserDBConnection1)
            ' OleDb binds the ? placeholders by position. The name given here is only a label, and
            ' the order of added parameters must follow the placeholders.
            daM6Stueckmasse.SelectCommand.Parameters.AddWithValue("IDTeilarbeit", intTA)
            daM6Stueckmasse.Fill(dsvork, "M6Stueckmasse")
            ugrStueckm.DataSource = dsvork.Tables("M6Stueckmasse")

            ' While the volume table is open, the editing and selection controls are locked.
            ' btnCloseStckm_Click unlocks the same seven controls when the group is hidden.
            btnSavetbpgArbeit.Enabled = False
            btnDeltbpgArbeit.Enabled = False
            btnNewtbpgArbeit.Enabled = False
            btnVolInfotbpgArbeit.Enabled = False
            btnBertbpgArbeit.Enabled = False
            grpSelArbeit.Enabled = False
            ugrTA.Enabled = False
            grpStueckmasse.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnCloseStckm_Click(sender As Object, e As EventArgs) Handles btnCloseStckm.Click
        grpStueckmasse.Visible = False
        btnSavetbpgArbeit.Enabled = True
        btnDeltbpgArbeit.Enabled = True
        btnNewtbpgArbeit.Enabled = True
        btnVolInfotbpgArbeit.Enabled = True
        btnBertbpgArbeit.Enabled = True
        grpSelArbeit.Enabled = True
        ugrTA.Enabled = True
    End Sub

    ''' <summary>Speichert die Zuschläge B (EST/KSV) je Baumart der Teilarbeit.</summary>
    Private Sub ugrZuschlagB_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles ugrZuschlagB.AfterRowUpdate
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' Each finished row edit is written to the database at once.
            daZuschlagB.Update(dsvork, "ZuschlagBaumEST")
            dsvork.Tables("ZuschlagBaumEST").AcceptChanges()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges reverts every pending change in the table to its last accepted state,
            ' not only the row that failed.
            dsvork.Tables("ZuschlagBaumEST").RejectChanges()
        End Try
    End Sub

    ''' <summary>Speichert die Aufarbeitungs- und Vermessungszuschläge je Baumart der Teilarbeit.</summary>
    Private Sub ugrZuAufarb_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles ugrZuAufarb.AfterRowUpdate
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            daZuschlagBAuf.Update(dsvork, "ZuschlagBaumWV")
            dsvork.Tables("ZuschlagBaumWV").AcceptChanges()
        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("ZuschlagBaumWV").RejectChanges()
        End Try
    End Sub

    ''' <summary>Neue Stücksatz-Zeile: Schlüssel der aktuellen Teilarbeit.</summary>
    Private Sub ugraEST_AfterRowInsert(sender As Object, e As RowEventArgs) Handles ugraEST.AfterRowInsert
        ' Uses the shared inthieb and intTA, so a new row takes whichever Hieb and Teilarbeit were
        ' last loaded.
        e.Row.Cells("IDHieb").Value = inthieb
        e.Row.Cells("IDTeilarbeit").Value = intTA
    End Sub

    ''' <summary>Ein geleertes Zahlenfeld gilt als 0 (wie es die Tabelle anzeigt).</summary>
    Private Sub ugraEST_AfterCellUpdate(sender As Object, e As CellEventArgs) Handles ugraEST.AfterCellUpdate
        If IsDBNull(e.Cell.Value) AndAlso e.Cell.Column.Key <> "KostenartID" Then
            ' KostenartID may stay empty. A cleared MwSt flag becomes False, and any other cleared
            ' cell becomes 0.
            e.Cell.Value = IIf(e.Cell.Column.Key = "MwSt", False, 0)
        End If
    End Sub

    ''' <summary>Speichert die Stücksätze der Teilarbeit (neue, geänderte und gelöschte Zeilen).</summary>
    Private Sub ugraEST_AfterRowUpdate(sender As Object, e As EventArgs) Handles ugraEST.AfterRowUpdate, ugraEST.AfterRowsDeleted
        ' Also handles AfterRowsDeleted, which is why e is typed as EventArgs. Deleted rows are
        ' removed from the database as soon as the grid deletes them.
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            daESTStuecksaetze.Update(dsvork, "ESTStuecksaetze")
            dsvork.Tables("ESTStuecksaetze").AcceptChanges()
        Catch ex As Exception
            MsgBox(ex.Message)
            dsvork.Tables("ESTStuecksaetze").RejectChanges()
        End Try
    End Sub

#End Region

End Class
