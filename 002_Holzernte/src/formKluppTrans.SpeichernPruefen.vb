' Checks and prepares imported Klupp data before and during writing: it deletes duplicate height
' rows and rows without IDHIEB from the database, validates grid rows, fills Hieb IDs and asks
' before a file is read again. Edits in ugrKlupp pass through three dropdowns whose AfterCloseUp
' handlers narrow each other in turn, address to parcel to Hieb, and clear dependent cells when an
' upper choice changes. The cbadcell and blnsave fields are shared by the save button,
' BeforeRowUpdate and proofall, so a save forces validation of a row already flagged. Database
' work uses the shared clsDB connection and command and refills the dsKluppTrans tables it reads.
Imports System.Data.OleDb

Partial Public Class formKluppTrans
    Inherits System.Windows.Forms.Form

    Sub proofanzHoehe()
        Try
            ' Counts the non-'H' height rows per KluppNr, Bestand and BAIDT; a group whose Anzahl
            ' is 2 or more is treated as a conflict, and all its rows are deleted rather than one
            ' being kept.
            strsql = "SELECT KluppNr, Bestand, BAIDT,  Count(Hoehenart) AS [Anzahl] FROM ResKluppeHoehe " & _
                     " WHERE (Hoehenart<>'H') " & _
                     " GROUP BY KluppNr, Bestand, BAIDT ORDER BY KluppNr, Bestand, BAIDT "
            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
            dakluppDBHoehe = New OleDbDataAdapter(clsDB.sqlCommand)
            ' On the first run Fill creates the table, so there is nothing to clear; on later runs
            ' the clear stops old counts from being mixed with the new ones.
            If dsKluppTrans.Tables.Contains("KluppeDBHoehe") Then
                dsKluppTrans.Tables("KluppeDBHoehe").Clear()
            End If
            dakluppDBHoehe.Fill(dsKluppTrans, "KluppeDBHoehe")
            For i As Integer = 0 To dsKluppTrans.Tables("KluppeDBHoehe").Rows.Count - 1
                ' Item(3) is the Anzahl column, the fourth field of the SELECT; a group with
                ' exactly one row passes and is left in place.
                If CSng(dsKluppTrans.Tables("KluppeDBHoehe").Rows(i).Item(3)) > 1 Then
                    strmessage = "Für die Kennung " & CStr(dsKluppTrans.Tables("KluppeDBHoehe").Rows(i).Item("Bestand")) & " Baumart " & _
                                CStr(dsKluppTrans.Tables("KluppeDBHoehe").Rows(i).Item("BAIDT")) & " gibt es mehrere Höhenmessungen. Diese werden nicht importiert!"
                    MsgBox(strmessage, MsgBoxStyle.Critical)
                    ' The delete also filters on KluppNr, so it removes only the matching rows of
                    ' this KluppNr for this Bestand and BAIDT.
                    strsql = clsDB.strDelete & " FROM ResKluppeHoehe WHERE ((Bestand = ?)" & _
                             " AND (BAIDT = ?)" & _
                            " AND (Hoehenart <> 'H') AND (KluppNr = ?))"
                    clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                    ' OLE DB parameters are positional, so they must be added in the order of the
                    ' ? marks: Bestand, then BAIDT, then KluppNr.
                    clsDB.sqlCommand.Parameters.AddWithValue("?", CStr(dsKluppTrans.Tables("KluppeDBHoehe").Rows(i).Item("Bestand")))
                    clsDB.sqlCommand.Parameters.AddWithValue("?", CStr(dsKluppTrans.Tables("KluppeDBHoehe").Rows(i).Item("BAIDT")))
                    clsDB.sqlCommand.Parameters.AddWithValue("?", dsKluppTrans.Tables("KluppeDBHoehe").Rows(i).Item("KluppNr"))
                    clsDB.sqlCommand.ExecuteNonQuery()
                End If
            Next
            ' The deletes run straight against the database, while the accept and reject calls act
            ' only on the in-memory ResKluppeHoehe table.
            dsKluppTrans.Tables("ResKluppeHoehe").AcceptChanges()
        Catch ex As Exception
            MsgBox(ex.Message)
            dsKluppTrans.Tables("ResKluppeHoehe").RejectChanges()
        End Try
    End Sub
    Private Sub delKluppeRest()
        Try
            ' Removes every file row that was never linked to a Hieb, then reloads the table so
            ' the dataset matches the database.
            strsql = clsDB.strDelete & " FROM M2KluppDatei WHERE IDHIEB IS NULL "
            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.sqlCommand.ExecuteNonQuery()
            ' Without the clear, rows just deleted from the database would stay in the dataset,
            ' because Fill only adds or updates rows.
            dsKluppTrans.Tables("M2Kluppdatei").Clear()
            daM2KluppDatei.Fill(dsKluppTrans, "M2Kluppdatei")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ugrKlupp_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ugrKlupp.BeforeRowUpdate
        ' Validation runs when no bad cell is pending or when a save is in progress; a pending bad
        ' cell outside a save makes this update be cancelled once and the flag reset, so the next
        ' attempt is validated.
        If cbadcell Is Nothing Or blnsave Then
            If proofall() <> True Then
                e.Cancel = True
                ' Sends the user back into the cell that failed, in edit mode, so the row cannot
                ' be left until it is corrected.
                ugrKlupp.ActiveCell = cbadcell
                ugrKlupp.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
            End If

        Else
            e.Cancel = True
            cbadcell = Nothing
            blnsave = False
        End If

    End Sub
    Private Sub ugrKlupp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugrKlupp.KeyUp
    End Sub
    Private Sub ugrKlupp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ugrKlupp.MouseUp

    End Sub
    Private Sub btnSaveTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTrans.Click
        Try
            ' Set before UpdateData so that committing the pending grid edit raises
            ' BeforeRowUpdate with validation forced; the flag stays set after this handler.
            blnsave = True
            Me.ugrKlupp.UpdateData()
            ' The details are written only after the Hieb data succeeded; the Baum button is
            ' enabled only when both writes return True.
            If writeKlupp() = True Then
                If writeBaInfo() = True Then
                    MsgBox("Die Daten wurden erfolgreich übertragen!")
                    Me.btnSaveTrans.Enabled = False
                    Me.btnBaum.Enabled = True
                Else
                    MsgBox("Beim Schreiben der Detaildaten ist ein Fehler aufgetreten " & Chr(13) & Chr(10) & "       Bitte lesen Sie die Daten erneut ein!")
                End If
            Else
                MsgBox("Beim Schreiben der Hiebsdaten ist ein Fehler aufgetreten " & Chr(13) & Chr(10) & "       Bitte lesen Sie die Daten erneut ein!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function proofall() As Boolean
        Try
            ' Starts False so an exception in any check yields a failed validation.
            proofall = False
            ' The columns are checked in a fixed order and checking stops at the first one that
            ' fails.
            If proofinhalt(ugrKlupp, "Jahr") Then
                If proofinhalt(ugrKlupp, "IDHerkunft") Then
                    If proofinhalt(ugrKlupp, "IDFBNummer") Then
                        If proofinhalt(ugrKlupp, "Hieb") Then
                            If proofinhalt(ugrKlupp, "Variante") Then
                                If proofinhalt(ugrKlupp, "ZBaum") Then
                                    proofall = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Read after the checks, which may change cbadcell; when it is Nothing here the result
            ' is True even if a check returned False.
            If cbadcell Is Nothing Then
                proofall = True
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub uddAdress_AfterCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DropDownEventArgs) Handles uddAdress.AfterCloseUp
        ' The old condition is always cleared first, so an empty IDHerkunft leaves the parcel
        ' dropdown unfiltered.
        uddFlurst.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
        If Me.ugrKlupp.ActiveRow.Cells("IDHerkunft").Value IsNot DBNull.Value Then
            uddFlurst.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Me.uddAdress.ActiveRow.Cells("IDHerkunft").Value)

        End If
        If Me.ugrKlupp.ActiveRow.Cells("IDFBNummer").Value IsNot DBNull.Value Then
            ' A parcel and Hieb picked for the previous address no longer fit, so both are emptied
            ' when the address changed.
            If Me.ugrKlupp.ActiveRow.Cells("IDHerkunft").DataChanged Then
                Me.ugrKlupp.ActiveRow.Cells("IDFBNummer").Value = DBNull.Value
                Me.ugrKlupp.ActiveRow.Cells("Hieb").Value = DBNull.Value
            End If
        End If

    End Sub
    Private Sub uddFlurst_AfterCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DropDownEventArgs) Handles uddFlurst.AfterCloseUp
        uddHieb.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Clear()
        uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
        uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()
        If Me.uddFlurst.ActiveRow IsNot Nothing Then
            ' Jahr comes from the grid row as text, the two keys from the chosen parcel; with no
            ' parcel chosen all three filters stay cleared.
            uddHieb.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Me.ugrKlupp.ActiveRow.Cells("Jahr").Text)
            uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Me.uddFlurst.ActiveRow.Cells("IDHerkunft").Value)
            uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Me.uddFlurst.ActiveRow.Cells("IDFBNummer").Value)

        End If
        If Me.ugrKlupp.ActiveRow.Cells("Hieb").Value IsNot DBNull.Value Then
            ' A changed parcel makes the Hieb and both Hieb ID cells stale, so all three are reset
            ' together.
            If Me.ugrKlupp.ActiveRow.Cells("IDFBNummer").DataChanged Then
                Me.ugrKlupp.ActiveRow.Cells("IDHieb1").Value = DBNull.Value
                Me.ugrKlupp.ActiveRow.Cells("IDHieb2").Value = DBNull.Value
                Me.ugrKlupp.ActiveRow.Cells("Hieb").Value = DBNull.Value
            End If
        End If
    End Sub
    Private Sub uddHieb_AfterCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DropDownEventArgs) Handles uddHieb.AfterCloseUp
        If Me.uddHieb.ActiveRow IsNot Nothing Then
            ' Raised while the cell writes below run and lowered afterwards, also when no Hieb row
            ' was chosen.
            blnuddHieb = True
            ' Jahr, IDHerkunft and IDFBNummer are taken from the Hieb only when still empty,
            ' whereas Variante, VarInfo and IDHieb1 are always overwritten.
            If String.IsNullOrEmpty(Me.ugrKlupp.ActiveRow.Cells("Jahr").Text) Then
                Me.ugrKlupp.ActiveRow.Cells("Jahr").Value = Me.uddHieb.ActiveRow.Cells("Jahr").Value
            End If

            If Me.ugrKlupp.ActiveRow.Cells("IDHerkunft").Value Is DBNull.Value Then
                Me.ugrKlupp.ActiveRow.Cells("IDHerkunft").Value = Me.uddHieb.ActiveRow.Cells("IDHerkunft").Value
                uddFlurst.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
                ' Keeps the parcel dropdown in step with the address just taken over from the
                ' Hieb.
                uddFlurst.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Me.uddHieb.ActiveRow.Cells("IDHerkunft").Value)
            End If
            If Me.ugrKlupp.ActiveRow.Cells("IDFBNummer").Value Is DBNull.Value Then
                Me.ugrKlupp.ActiveRow.Cells("IDFBNummer").Value = Me.uddHieb.ActiveRow.Cells("IDFBNummer").Value
            End If

            Me.ugrKlupp.ActiveRow.Cells("Variante").Value = Me.uddHieb.ActiveRow.Cells("Variante").Value
            Me.ugrKlupp.ActiveRow.Cells("VarInfo").Value = Me.uddHieb.ActiveRow.Cells("VarInfo").Value
            Me.ugrKlupp.ActiveRow.Cells("IDHieb1").Value = Me.uddHieb.ActiveRow.Cells("IDHieb").Value

        End If
        blnuddHieb = False
    End Sub
    Private Sub sethiebid()
        If ugrKlupp.ActiveRow.Cells("Hieb").Value Is DBNull.Value Then
            ' An empty Hieb becomes 0, which later marks that a new number may be written into it.
            ugrKlupp.ActiveRow.Cells("Hieb").Value = 0
        End If
        strjahr = ugrKlupp.ActiveRow.Cells("Jahr").Text
        stradrid = CStr(ugrKlupp.ActiveRow.Cells("IDHerkunft").Value)
        strflurst = CStr(ugrKlupp.ActiveRow.Cells("IDFBNummer").Value)
        strhieb = CStr(ugrKlupp.ActiveRow.Cells("Hieb").Value)
        strvar = ugrKlupp.ActiveRow.Cells("Variante").Text
        ' The values are joined unquoted into a filter expression that seekhieb uses to look for
        ' an existing Hieb with the same five keys.
        strseek = "(Jahr= " & strjahr & ") And (IDHerkunft=" & stradrid & ") AND (IDFBNummer = " & strflurst & ") AND (Hieb =" & strhieb & ")AND (Variante =" & strvar & ")"
        intlast = seekhieb(strseek)
        ' No match gives -1; the new ID is then the value GetLast returns plus one, e.g. 57
        ' becomes 58, and a Hieb of 0 takes that same number.
        If intlast = -1 Then
            intlast = GetLast("IDHieb", "M1HiebID") + 1
            If CInt(ugrKlupp.ActiveRow.Cells("Hieb").Value) = 0 Then
                ugrKlupp.ActiveRow.Cells("Hieb").Value = intlast
            End If
        End If
        ' Both ID cells always get the same value; when a match was found, Hieb keeps its current
        ' value, even 0.
        ugrKlupp.ActiveRow.Cells("IDHieb1").Value = intlast
        ugrKlupp.ActiveRow.Cells("IDHieb2").Value = intlast

    End Sub
    Public Function seekDatei(ByVal strfile As String) As Boolean
        ' Returns True only when the file was read before and the user declines to read it again;
        ' not found, Yes, or an error all give False.
        seekDatei = False
        Try
            strsql = "SELECT Dateiname, IDDatum FROM M2Kluppdatei " & _
                " WHERE (((M2Kluppdatei.Dateiname) = ?)) ORDER BY IDDATUM desc "
            Dim da As New OleDbDataAdapter(strsql, clsDB.DBConnection1)
            ' Nothing is passed as an empty string, so the parameter always carries a value.
            da.SelectCommand.Parameters.AddWithValue("?", If(strfile, String.Empty))
            da.Fill(dsKluppTrans, "M2KluppSel")
            If dsKluppTrans.Tables("M2KluppSel").Rows.Count > 0 Then
                strmessage = "Die Datei  " & strfile & "  wurde zuletzt am  " & vbNewLine & _
                           CStr(dsKluppTrans.Tables("M2KluppSel").Rows(0).Item("IDDatum")) & " eingelesen!." & vbNewLine & "Nochmals einlesen ? "
                msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo)
                If msgbres = MsgBoxResult.Yes Then
                    seekDatei = False
                Else
                    seekDatei = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Clearing in Finally keeps rows from this lookup out of the next call, since Fill
            ' adds to the same table.
            dsKluppTrans.Tables("M2KluppSel").Clear()
        End Try
        strseek = Nothing

    End Function


End Class
