Imports System.Data.OleDb

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    'Programm: Arbeit/formstamm

#Region "Globale Datendeklarationen"

#End Region

    Private Sub btnZurtbctrlStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurtbctrlStamm.Click

        'Rückkehr zum Hauptenstermin PPD-Konfiguration------------------------------------------------------------------------------------
        seekWZoPa()
        ' seekWZoPa runs before seekWZPreis, and the master-data menu entry on form1HE is enabled
        ' again before this form closes.
        seekWZPreis()
        form1HE.StammdatenToolStripMenuItem.Enabled = True
        Me.Close()

    End Sub

    Private Sub tbctrlstamm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbctrlstamm.SelectedIndexChanged

        'Auswahl von diversen Teiltabpage-kollegiert mit Abfrage auf bearbeiterten Inhalt---------------------------------------------------
        Try
            Cursor.Current = Cursors.WaitCursor

            'ins Prog kommen -> not edit-----------------------------------------------------------------------------------------------------
            If blnedit Or blneditsort Then
                If tbctrlstamm.SelectedTab.Name <> tbpg1.Name Then
                    strmessage = " Wollen Sie den Editiervorgang abbrechen ? "
                    ' msgbres is reset only when no edit is pending. When an edit is pending but no
                    ' prompt is shown, Case 1 and Case 4 below read the answer given to the earlier prompt.
                    msgbres = MsgBox(strmessage, vbYesNo, "Achtung")

                    If msgbres = vbYes Then 'Eingabe abbrechen

                        ' Cancelling clears both flags, so blnedit is also cleared when the sort
                        ' edit is cancelled.
                        If blneditsort Then 'setzen Variable

                            btnnewtbpgbassort.Enabled = True
                            ucbSorti.Enabled = True
                            blneditsort = False
                            blnedit = False

                        Else
                            blnedit = False

                        End If

                    Else 'Eingabe in Sub beibehalten

                        ' Every known index sends the user back to tbpg1. Setting SelectedTab
                        ' raises this event again, but on that second pass the selected tab is
                        ' tbpg1, so no new prompt appears.
                        Select Case tbctrlstamm.SelectedIndex
                            Case 0
                                tbctrlstamm.SelectedTab = tbpg1

                            Case 1
                                tbctrlstamm.SelectedTab = tbpg1

                            Case 2
                                tbctrlstamm.SelectedTab = tbpg1

                            Case 3
                                tbctrlstamm.SelectedTab = tbpg1

                            Case 4
                                tbctrlstamm.SelectedTab = tbpg1

                            Case Else

                        End Select
                    End If
                End If
            Else
                msgbres = vbYes
            End If

            Select Case tbctrlstamm.SelectedIndex
                Case 1 'Tabpage Sortimente: Kollektiv stark nehmen und Basisgute initialiseren---------------------------------------------

                    If msgbres = vbNo Then    'Verbleib in der editierung

                    Else
                        'Gutekollektiv einstellen
                        fillgutKoll()

                        'editierbare Objekte festlegen
                        grpGutVor.Enabled = False
                        ugrGute.Enabled = True
                        btnchoosetbpgbasgut.Enabled = False
                        btnExceltbpgbasgut.Enabled = True
                        btnPrinttbpgbasgut.Enabled = True
                        btnworktbpgBasGtu.Enabled = True
                        btnSavetbpgbasgut.Enabled = False

                        ' The comparison is exact and case-sensitive. Any other user group gets
                        ' the delete and new buttons both hidden and disabled.
                        If clsDB.strUGRUPPE = "ADMIN" Then
                            btnDeltbpgbasgut.Enabled = True
                            btnNewtbpgbasgut.Enabled = True
                            btnDeltbpgbasgut.Visible = True
                            btnNewtbpgbasgut.Visible = True
                        Else
                            btnDeltbpgbasgut.Enabled = False
                            btnNewtbpgbasgut.Enabled = False
                            btnDeltbpgbasgut.Visible = False
                            btnNewtbpgbasgut.Visible = False
                        End If

                    End If


                Case 2 'Tabpage Sortimente: leeren , Auswahl sperren-----------------------------------------------------------------------

                    ' blnfirstsort is set below and never cleared here, so the sort tab is cleared
                    ' and locked only on the first visit.
                    If blnfirstsort = True Then
                        'Nur einmal initialisieren
                    Else

                        'clear controls
                        clearsorti()
                        btnnewtbpgbassort.Enabled = True

                        'Auswahlliste gesperrt lassen
                        tbctrlsorti.Enabled = False
                        tbctrlsorti.SelectedIndex = 0
                        tbctrlsorti.Focus()

                        'firsttimes
                        blnfirstsort = True

                    End If


                Case 4 'Tabpage Arbeit : Verfügbarkeit---------------------------------------------------------------------------------------

                    If msgbres = vbNo Then    'Verbleib in der Bearbeitung

                    Else
                        ' The grid has at least one row here, so ActiveRow is never Nothing when
                        ' IDTeilarbeit is read below.
                        If ugrTA.Rows.Count > 0 Then 'mindestens eine Arbeit vorhanden


                            If ugrTA.ActiveRow Is Nothing Then 'aktuelle Reihe setzen
                                ugrTA.ActiveRow = ugrTA.Rows(0)

                            Else
                                If blnnewTA = True Then

                                    blnnewTA = False
                                    btnNewtbpgArbeit.Enabled = True
                                    btnDeltbpgArbeit.Enabled = True
                                    btnPrinttbpgArbeit.Enabled = True
                                    btnExceltbpgArbeit.Enabled = True

                                    ' With more than one row, the last row is taken as the new
                                    ' work task. RefreshSortPosition then moves it to its sorted
                                    ' place.
                                    If ugrTA.Rows.Count > 1 Then

                                        'Scroll an Ende der grid und selekieren letzte Reihe
                                        rowakt = ugrTA.Rows(ugrTA.Rows.Count - 1)
                                        ugrTA.ActiveRow = rowakt
                                        ugrTA.ActiveRow.RefreshSortPosition()

                                    End If

                                    ugrTA.DisplayLayout.Bands(0).SortedColumns.RefreshSort(True)
                                    ugrTA.Enabled = True
                                    ugrVerf.Enabled = True

                                End If
                            End If

                            'aktuelle TA an Variable
                            intTA = CType(ugrTA.ActiveRow.Cells("IDTeilarbeit").Value, Integer)

                            'aktuelle Betrachtung - einer TA
                            fillTA()

                        Else 'Aufruf nur bei neuer Arbeit

                            ' An empty grid always starts a new work task with intArbID set to 1.
                            intArbID = 1
                            setNewTA()

                        End If
                    End If

                    'Click auf Auswahlsortiment, keine Reaktion
                Case 0
                Case 3

            End Select

        Catch excError As Exception

            ' ToString also shows the stack trace, unlike the Message used in the save handlers.
            MsgBox(excError.ToString())
        End Try

    End Sub

    Private Sub btnSavetbpgbasgut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavetbpgbasgut.Click

        'speichern Gute von Stamm und von zugrundegelegten Kollektivs--------------------------------------------------------------------
        Try
            Cursor.Current = Cursors.WaitCursor

            'Wenn Gute für ILsortimente und immer wenn nur eine BHD pro Kollektiv
            If blnILsave = True Then
                blnILsave = False
            Else 'Kollektivsumme abrufen, Gütendaten proofen, abspeichern, wenn einwandfrei

                ' The check runs before anything is written, so a total over 100 leaves the
                ' database untouched.
                If proofsumteilkoll() = False Then
                    Exit Sub
                End If

                ' This must run before the three save calls, because they read intBA, intQual and
                ' intBHD rather than the controls.
                setprimkey()

                ' Each save call runs its own adapter Update. If a later step fails, the rows from
                ' the earlier steps stay stored and are not rolled back.
                If saveGutQualBA() = False Then
                    Exit Sub
                End If

                If saveGutBHD() = False Then
                    Exit Sub
                End If

                If saveteilkoll() = False Then
                    Exit Sub
                End If

            End If

            'edit-grid anpassen je nach letzter Anlage - Gut oder BHD oder beides
            If blnnewBHD = True Then

                blnnewBHD = False
                ' A new diameter is typed into uneBHD. After saving, its value moves into the
                ' combo and the two controls swap visibility.
                ucbGutBHD.Value = uneBHD.Value

                'Datenübernahme in Grid
                ucbGutBHD.Refresh()

                uneBHD.Hide()
                ucbGutBHD.Show()

                'alphanummerisch nach BHD Sortieren --> Sort Grid berücksichtigt-talsächlicher Inhalt des Col's, und nicht den des Controls
                ugrGute.DisplayLayout.Bands(2).SortedColumns.RefreshSort(True)

            Else

                ' This puts the controls in the same state as entering the sort tab: the choice
                ' group is locked, the grid is enabled and Save is off.
                grpGutVor.Enabled = False
                ugrGute.Enabled = True
                btnchoosetbpgbasgut.Enabled = False
                btnExceltbpgbasgut.Enabled = True
                btnPrinttbpgbasgut.Enabled = True
                btnworktbpgBasGtu.Enabled = True
                btnSavetbpgbasgut.Enabled = False

                If clsDB.strUGRUPPE = "ADMIN" Then
                    btnDeltbpgbasgut.Enabled = True
                    btnNewtbpgbasgut.Enabled = True
                    btnDeltbpgbasgut.Visible = True
                    btnNewtbpgbasgut.Visible = True
                Else
                    btnDeltbpgbasgut.Enabled = False
                    btnNewtbpgbasgut.Enabled = False
                    btnDeltbpgbasgut.Visible = False
                    btnNewtbpgbasgut.Visible = False
                End If

            End If

            If blnnewgut = True Then

                ' After a new grade is saved, the entry controls for a new grade (ucbgutban,
                ' ucbgutQualn, btnIL) give way to the normal selection combos.
                ucbGutBA.Show()
                ucbgutban.Hide()
                ucbGutQual.Show()
                ucbgutQualn.Hide()
                ucbGutBHD.Show()
                ugrGutIL.Show()
                btnIL.Hide()

                'Scroll Grid an Ende und neusetzen Activerow
                If ugrGute.Rows.Count > 0 Then
                    rowakt = ugrGute.Rows(ugrGute.Rows.Count - 1)
                    ugrGute.ActiveRow = rowakt
                    ugrGute.ActiveRow.RefreshSortPosition()
                End If

                blnnewgut = False

            End If

            'gesamter Inhalt Tab Sortimente neu anziehen
            fillgutKoll()
            blnedit = False

        Catch excError As Exception

            MsgBox(excError.Message, MsgBoxStyle.OkOnly, Nothing)

        Finally

            ' Finally also runs on every Exit Sub above, so the cursor is reset even when the
            ' check or a save fails.
            Cursor.Current = Cursors.Default

        End Try

    End Sub

    Private Function proofsumteilkoll() As Boolean

        proofsumteilkoll = True


        ' CType turns an empty (Nothing) value into 0, so an unset share counts as zero. Example:
        ' 40 + 30 + 20 + 20 = 110 is rejected, while 40 + 30 + 20 with the fourth left empty gives
        ' 90 and passes. Only the upper limit is checked, so a total below 100 is accepted.
        intkollsum = CType(ucbePr1.Value, Integer) + CType(ucbePr2.Value, Integer) + CType(ucbePr3.Value, Integer) + CType(ucbePr4.Value, Integer)

        If intkollsum > 100 Then

            'Summe der Teilkollektive darf 100 Prozent nicht überschreiten
            MsgBox("Die Summe der Teilkollektiv-Prozente darf 100 % nicht überschreiten!", MsgBoxStyle.OkOnly, Nothing)
            ucbePr1.Focus()

            proofsumteilkoll = False

        End If

    End Function

    Private Sub setprimkey()

        'Primärkey setzen
        If blnnewgut = True Then
            intBA = CType(ucbgutban.Value, Integer)
            intQual = CType(ucbgutQualn.Value, Integer)
            intBHD = CType(uneBHD.Value, Integer)
        Else
            intBA = CType(ucbGutBA.Value, Integer)
            intQual = CType(ucbGutQual.Value, Integer)

            If blnnewBHD = True Then 'neue BHD
                intBHD = CType(uneBHD.Value, Integer)
            Else
                intBHD = CType(ucbGutBHD.Value, Integer)
            End If

        End If


    End Sub

    Private Function saveGutQualBA() As Boolean

        saveGutQualBA = True

        Try

            'Sperren Konnektion - nicht erforderlich wegen Update Konnektion

            'einsetzen Anleger, Contains-Typed und -Untyped geht aus irgendeinem Grund nicht
            Dim newrowGutQualBA As DataRow
            ' DataRowCollection.Find needs the values in the same order as the PrimaryKey columns
            ' of the table. The order here is IDHerkunft, which is always 0, then IDBa, then
            ' IDGQual.
            Dim arrPrimaryKeyGutQualBA(2) As Object
            arrPrimaryKeyGutQualBA(0) = 0
            arrPrimaryKeyGutQualBA(1) = intBA
            arrPrimaryKeyGutQualBA(2) = intQual
            newrowGutQualBA = dsStamm.Tables("Vor3GueteQualBA").Rows.Find(arrPrimaryKeyGutQualBA)

            'wenn noch nicht vorhanden
            If newrowGutQualBA Is Nothing Then
                blnnewGutQualBA = True
                newrowGutQualBA = dsStamm.Tables("Vor3GueteQualBA").NewRow
            End If

            newrowGutQualBA.Item("IDHerkunft") = 0
            newrowGutQualBA.Item("IDBa") = intBA
            newrowGutQualBA.Item("IDGQual") = intQual

            If blnnewGutQualBA = True Then

                dsStamm.Tables("Vor3GueteQualBA").Rows.Add(newrowGutQualBA) 'vorher gehört, macht die Add-Operation - nicht mehr eintragen
                blnnewGutQualBA = False

            End If

            'Verbindung für Update öffnen!
            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If
            daGutQualBA.Update(dsStamm, "Vor3GueteQualBA")
            dsStamm.Tables("Vor3GueteQualBA").AcceptChanges()

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.OkOnly, Nothing)
            ' RejectChanges drops every pending change in this table, including a row added above,
            ' so the DataSet matches the stored state again. The flag is reset so that the next
            ' call starts clean.
            dsStamm.Tables("Vor3GueteQualBA").RejectChanges()
            blnnewGutQualBA = False
            saveGutQualBA = False
        End Try

    End Function

    Private Function saveGutBHD() As Boolean

        saveGutBHD = True

        Try

            'einsetzen Anleger BHD-Kombination     'Arbeitskopie-------------------
            If intBHD = 0 Then
                saveGutBHD = False
            Else

                Dim newrowGutBHD As DataRow
                ' The key has four parts: IDHerkunft 0, species, quality and diameter, in the
                ' column order of the table's primary key.
                Dim arrPrimaryKeyGutBHD(3) As Object
                arrPrimaryKeyGutBHD(0) = 0
                arrPrimaryKeyGutBHD(1) = intBA
                arrPrimaryKeyGutBHD(2) = intQual
                arrPrimaryKeyGutBHD(3) = intBHD
                newrowGutBHD = dsStamm.Tables("Vor3GueteBHD").Rows.Find(arrPrimaryKeyGutBHD)

                'wenn noch nicht vorhanden
                If newrowGutBHD Is Nothing Then
                    blnnewGutBHD = True
                    newrowGutBHD = dsStamm.Tables("Vor3GueteBHD").NewRow
                End If

                newrowGutBHD.Item("IDHerkunft") = 0
                newrowGutBHD.Item("IDBa") = intBA
                newrowGutBHD.Item("IDGQual") = intQual
                newrowGutBHD.Item("IDBHD") = intBHD

                If blnnewGutBHD = True Then
                    dsStamm.Tables("Vor3GueteBHD").Rows.Add(newrowGutBHD)
                    blnnewGutBHD = False
                End If

                'Verbindung für Update öffnen!
                If clsDB.DBConnection1.State = ConnectionState.Closed Then
                    clsDB.DBConnection1.Open()
                End If
                daucbGutBHD.Update(dsStamm, "Vor3GueteBHD")
                dsStamm.Tables("Vor3GueteBHD").AcceptChanges()

            End If


        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.OkOnly, Nothing)
            ' The Catch returns False, so btnSavetbpgbasgut_Click stops before the shares are
            ' saved.
            dsStamm.Tables("Vor3GueteBHD").RejectChanges()
            saveGutBHD = False
        End Try

    End Function
End Class
