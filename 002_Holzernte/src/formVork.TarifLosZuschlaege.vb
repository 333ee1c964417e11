' Event handlers for the work-part page of the harvest calculation form: choosing a tariff, its
' wage and material costs, assigning lots to a work part, and opening the surcharge panels.
' Picking a tariff filters the wage-cost combo and the tariff info grid and shows or hides the
' cost fields by reference unit; closing the tariff dropdown reloads the work part and recomputes
' costs through clsM6 and M6Plausi. Each panel handler disables the main work-part controls while
' its group box is open, and the matching close handler re-enables them and mostly reloads through
' loadTeilarbeit. The handlers share form fields such as inthieb, intTA, i, strsql and dsvork,
' plus clsDB's connections, command and reader.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class formVork
    Inherits System.Windows.Forms.Form
#Region "Vorkalkulation"
    ''' <summary>
    ''' Runs on every change of the felling-method combo; with no active row the fields keep their
    ''' current visibility.
    ''' </summary>
    Private Sub ucbLEH_ValueChanged(sender As Object, e As EventArgs) Handles ucbLEH.ValueChanged

        'if lEH is motormanuell, show fields Anzahl  , invisible: Arbeiter, Motorsegment
        If Not IsNothing(ucbLEH.ActiveRow) Then
            ' Both sides pass through CBool, so the test compares truth values, not numbers: any
            ' nonzero IDMotormanuell matches a nonzero clsDB.intTrue even when the two numbers
            ' differ.
            If CBool(ucbLEH.ActiveRow.Cells("IDMotormanuell").Value) = CBool(clsDB.intTrue) Then
                lblArbeiter.Visible = False
                ucbArbeiter.Visible = False
                lblMS.Visible = False
                uneMS.Visible = False
                lblAnzahl.Visible = True
                ucbAnzahl.Visible = True
            Else
                lblArbeiter.Visible = True
                ucbArbeiter.Visible = True
                lblMS.Visible = True
                uneMS.Visible = True
                lblAnzahl.Visible = False
                ucbAnzahl.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the work part's costs once the tariff dropdown closes. It runs only for an active
    ''' tariff row with IDTarifNr above 0, then fills cTeilarbeit, computes piece mass and, unless
    ''' the reference unit is 3, takes wage and material cost from M6Plausi.Leistung.
    ''' </summary>
    Private Sub ucbStTarif_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbStTarif.AfterCloseUp
        ' These three Single locals and the Boolean start at 0 and False, pass into
        ' M6Plausi.Leistung and are read back after the call.
        Dim Seilmehrentschaedigung As Single
        Dim sngAufarbeitungWV As Single
        Dim sngAufarbeitungEST As Single
        Dim blnAufarb As Boolean

        If Not IsNothing(ucbStTarif.ActiveRow) Then 'richtige anspruchsgruppe bei der eintragung
            ' Tariff ids of 0 or below end the handler with nothing loaded or recomputed.
            If CInt(ucbStTarif.ActiveRow.Cells("IDTarifNr").Value) > 0 Then

                'Arbeitsverfahren - VolInfo
                loadclsTeilarbeit()
                clsDB.ReadM6TeilarbeitLos(inthieb, cTeilarbeit) 'Sorti-Los - Zuordnungen der Teilarbeit aus M6TeilarbeitLos in cTeilarbeit füllen
                ' Runs after ReadM6TeilarbeitLos so that the piece mass is worked out on
                ' cTeilarbeit with its lot assignments already filled in.
                clsM6.BerechneStueckmasse(inthieb, cTeilarbeit)

                ' Lohnkosten nicht ansetzen, wenn Bezugseinheit = pauschal, Stück oder m ist
                If CInt(ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value) <> 3 Then
                    ' A missing VAT percentage shows as "0". This branch is reached only when
                    ' EinheitBezugID is not 3, the same unit for which ucbStTarif_ValueChanged
                    ' hides and zeroes the cost fields.
                    If IsDBNull(ucbStTarif.ActiveRow.Cells("MwSt_pz").Value) Then
                        ucbStMwSt.Text = "0"
                    Else
                        ucbStMwSt.Text = ucbStTarif.ActiveRow.Cells("MwSt_pz").Value.ToString
                    End If

                    loadclscKostenStueck()
                    ' Uses the cost-per-piece object loaded on the line before; the results fill
                    ' ucbStLK and uneStSachkost only while ucbStLK is visible.
                    M6Plausi.Leistung(cKostenStueck, sngAufarbeitungWV,
                                      sngAufarbeitungEST, Seilmehrentschaedigung, blnAufarb)

                    If ucbStLK.Visible Then 'nur bei der Einstellung "im Los nur 1 Zeitlohn je Teilarbeit" sichtbar, wird beim laden der Stammdaten verborgen
                        If Not IsDBNull(sngAufarbeitungWV) Then ucbStLK.Value = sngAufarbeitungWV
                        ' Set after ucbStLK, so the value from Leistung is what stays here, even
                        ' if setting ucbStLK first copied Sachkosten through ucbStLK_ValueChanged.
                        If Not IsDBNull(sngAufarbeitungEST) Then uneStSachkost.Value = sngAufarbeitungEST
                    Else
                        If Not IsDBNull(Seilmehrentschaedigung) Then
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    'InfoZeile für die aktuelle LK ausgeben
    Private Sub ucbStTarif_ValueChanged(sender As Object, e As EventArgs) Handles ucbStTarif.ValueChanged
        ' Filter conditions are added on each selection, so both filters are cleared first;
        ' otherwise conditions for earlier tariffs would stack with the new one.
        ucbStLK.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()

        ugrStTarifInfo.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Clear()

        ' With no active row but a filled list, the first tariff becomes the active one, so the
        ' filters and fields below still get a tariff.
        If IsNothing(ucbStTarif.ActiveRow) Then
            If ucbStTarif.Rows.Count > 0 Then
                ucbStTarif.ActiveRow = ucbStTarif.Rows(0)
            End If
        End If

        If Not IsNothing(ucbStTarif.ActiveRow) Then
            ' Limits the wage-cost combo to the cost rows of the selected tariff, then closes its
            ' dropdown.
            ucbStLK.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbStTarif.ActiveRow.Cells("IDTarifNr").Value)
            ucbStLK.PerformAction(UltraComboAction.CloseDropDown)

            ' The info grid gets the same tariff filter, so it lists only the lines of the current
            ' tariff.
            ugrStTarifInfo.DisplayLayout.Bands(0).ColumnFilters("IDTarifNr").FilterConditions.Add(FilterComparisionOperator.Equals, ucbStTarif.ActiveRow.Cells("IDTarifNr").Value)


            lblStBezText.Text = CStr(ucbStTarif.ActiveRow.Cells("BezugEinheit").Value)
            'showing  selected unit on sortiment
            ucbStEh.Value = ucbStTarif.ActiveRow.Cells("EinheitStueckID").Value

            ' The VAT flag and percentage are set here as well as in AfterCloseUp; a null
            ' percentage shows as "0".
            cbMwSt.Checked = CBool(ucbStTarif.ActiveRow.Cells("MwSt").Value)
            If IsDBNull(ucbStTarif.ActiveRow.Cells("MwSt_pz").Value) Then
                ucbStMwSt.Text = "0"
            Else
                ucbStMwSt.Text = ucbStTarif.ActiveRow.Cells("MwSt_pz").Value.ToString
            End If


            ' Lohneinheiten und Lohnkosten nicht ansetzen, wenn Bezugseinheit = Pauschal oder Stück ist
            If CInt(ucbStTarif.ActiveRow.Cells("EinheitBezugID").Value) = 3 Then
                ' Reference unit 3 carries no wage or material cost: the cost fields are hidden
                ' and zeroed and the info button is shown instead. Any other unit shows the cost
                ' fields and hides the button.
                btnStTarifInfo.Visible = True
                ucbStLK.Visible = False
                lblStLK.Visible = False
                uneStSachkost.Visible = False
                lblSTSachkost.Visible = False
                ucbStLK.Value = 0
                uneStSachkost.Value = 0
            Else
                btnStTarifInfo.Visible = False
                ucbStLK.Visible = True
                lblStLK.Visible = True
                uneStSachkost.Visible = True
                lblSTSachkost.Visible = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Choosing a wage-cost row copies its Sachkosten into the material-cost field; with no active
    ''' row the field keeps its value.
    ''' </summary>
    Private Sub ucbStLK_ValueChanged(sender As Object, e As EventArgs) Handles ucbStLK.ValueChanged
        If Not IsNothing(ucbStLK.ActiveRow) Then
            uneStSachkost.Value = ucbStLK.ActiveRow.Cells("Sachkosten").Value
        End If
    End Sub
    ''' <summary>
    ''' Opens the lot-assignment panel for the current work part. If the scope was changed and not
    ''' saved (blnBegr) it only warns; otherwise it lists the lots not yet assigned, locks the other
    ''' work-part controls and shows grpTALos.
    ''' </summary>
    Private Sub btnLosTA_Click(sender As Object, e As EventArgs) Handles btnLosTA.Click
        Try
            If blnBegr Then
                strmessage = "Sie haben den Begrenzungs-Umfang der Teilarbeit geändert." _
                & vbNewLine & "Bitte speichern Sie diese Änderung über 'speichern TA' ab, " _
               & vbNewLine & "   bevor Sie eine Los-Zuordnung zur Teilarbeit machen!"
                msgbres = MsgBox(CStr(strmessage), MsgBoxStyle.Critical, "Achtung")

            Else

                'in dataset ist jede Teilarbeit als eigener Arbeitsgang gelistet, somit ist sie zuordenbar(in einem Los kann ein Sortiment in n Teilarbeiten aufgearbeitet werden)
                'exceptions: nicht in Los zuordenbar sind die aufzuarbeitenden Bäume (ohne ID Nr) und die Besitzartengruppe 0, und Durchs und LD (diese sind nicht im ugr, ohne Lösch Button)

                'query with multiselected Los - rows and filtered vom
                'Dataset teilarbeit dazu aufrufen , alle Lose filtern auf BA und BHD aus der Teilarbeit anzeigen.
                'zugeordnete Lose holen und aus dem Ergebnissdsatz eliminieren
                'un-zugeordnete Lose anzeigen
                inthieb = CInt(ucbHiebID.Value)

                ' DataAdapter.Fill appends rows, so the table is emptied first; otherwise lots
                ' from an earlier opening would be listed twice.
                If dsvork.Tables.Contains("TALos") Then
                    dsvork.Tables("TALos").Clear()
                End If

                ' Or evaluates both sides, but CInt of Nothing gives 0 and does not throw. The
                ' value -3 means no ownership-group filter; for example a value of 2 gives "AND
                ' (IDBa = 2) ".
                If IsNothing(ucbBauB.Value) Or CInt(ucbBauB.Value) = -3 Then
                    strLbaub = ""
                Else
                    strLbaub = "AND (IDBa = " & CStr(ucbBauB.Value) & ") "
                End If
                ' A State of 0 is ConnectionState.Closed, so the shared connection is opened only
                ' when it is closed.
                If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()
                ' Lists lots of this harvest that are not yet assigned to this work part (a lot can
                ' be worked in several work parts). Lot numbers from
                ' -8 through -4 are left out. The ownership group and BHD conditions apply to both
                ' the outer query and the subquery.
                strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, Entrindet, " _
                          & "BHDMin_cm, BHDMax_cm " _
                          & " FROM M4Los " _
                          & " WHERE (IDHIEB = " & inthieb.ToString & ") " _
                          & " AND ((IDLosNr > -4) OR (IDLosNr < -8)) " _
                        & strLbaub & strLBHD _
                        & " AND (IDLosNr Not IN (SELECT IDLosNr FROM M6TeilarbeitLos " _
                        & "WHERE (IDHIEB = " & inthieb.ToString & ") AND (IDTeilarbeit = " & CInt(lblArbID.Text) & ") " _
                        & strLbaub & strLBHD _
                        & " ))  ORDER BY IDHieb, IDBa, IDKollektiv, IDLosNr ;"

                ' The adapter gets only a select command; the TALos table is used for display and
                ' picking and is never written back through it.
                daTALos = New OleDbDataAdapter(strsql, clsDB.DBConnection1)
                daTALos.Fill(dsvork, "TALos")
                ugrTALos.DataSource = dsvork.Tables("TALos")

                ' These are the same controls that btnTALosEsc_Click enables again when the panel
                ' is cancelled.
                btnSavetbpgArbeit.Enabled = False
                btnDeltbpgArbeit.Enabled = False
                btnNewtbpgArbeit.Enabled = False
                btnVolInfotbpgArbeit.Enabled = False
                btnBertbpgArbeit.Enabled = False
                btnExceltbpgArbeit.Enabled = False
                btnPrinttbpgArbeit.Enabled = False
                grpSelArbeit.Enabled = False
                ugrTA.Enabled = False
                grpArbVerf.Enabled = False
                grpUmfang.Enabled = False
                grpEST.Enabled = False
                grpZeitlohn.Enabled = False
                grpStckLohn.Enabled = False
                grpRotte.Enabled = False
                grpUnternehmer.Enabled = False

                'Einstaz an richtige Position
                grpTALos.Visible = True
                ' Moves the panel to the left edge of its container each time it opens.
                grpTALos.Left = 5
                ugrTALos.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the assignment without writing anything: it hides the panel and re-enables exactly
    ''' the controls btnLosTA_Click disabled, without reloading the work part.
    ''' </summary>
    Private Sub btnTALosEsc_Click(sender As Object, e As EventArgs) Handles btnTALosEsc.Click
        grpTALos.Visible = False


        btnSavetbpgArbeit.Enabled = True
        btnDeltbpgArbeit.Enabled = True
        btnNewtbpgArbeit.Enabled = True
        btnVolInfotbpgArbeit.Enabled = True
        btnBertbpgArbeit.Enabled = True
        btnExceltbpgArbeit.Enabled = True
        btnPrinttbpgArbeit.Enabled = True
        grpSelArbeit.Enabled = True
        ugrTA.Enabled = True
        grpArbVerf.Enabled = True
        grpUmfang.Enabled = True
        grpEST.Enabled = True
        grpZeitlohn.Enabled = True
        grpStckLohn.Enabled = True
        grpRotte.Enabled = True
        grpUnternehmer.Enabled = True
    End Sub

    ''' <summary>
    ''' Assigns every lot selected in ugrTALos to the current work part by inserting one
    ''' M6TeilarbeitLos row for each. For example, three selected rows give i = 0, 1, 2 and three
    ''' inserts.
    ''' </summary>
    Private Sub btnTALosmark_Click(sender As Object, e As EventArgs) Handles btnTALosmark.Click
        Try

            inthieb = CInt(ucbHiebID.Value)
            intTA = CInt(lblArbID.Text)

            If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()

            ' i is a shared form field, so it is reset before the loop counts through the
            ' selection.
            i = 0
            'Markierung auslesen und speichern:


            While ugrTALos.Selected.Rows.Count > i
                ' Values are joined straight into the SQL text; the IDBa, IDKollektiv and IDLosNr
                ' cells of the selected row give the lot's key.
                strsql = "INSERT INTO M6TeilarbeitLos(IDHieb, IDTeilarbeit,IDBa, IDKollektiv, " _
                    & "IDLosNr) VALUES(" & inthieb & "," & intTA & "," _
                    & CStr(ugrTALos.Selected.Rows(i).Cells("IDBa").Value) & "," _
                    & CStr(ugrTALos.Selected.Rows(i).Cells("IDKollektiv").Value) & "," _
                    & CStr(ugrTALos.Selected.Rows(i).Cells("IDLosNr").Value) & ")"

                'one query for each ecexution needed
                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                ' Each insert runs on its own with no transaction, so when an OleDbException stops
                ' the loop, the rows inserted before it stay in the table.
                clsDB.sqlCommand.ExecuteNonQuery()

                i += 1
            End While

        Catch exec As OleDb.OleDbException
            ' Any OLE DB error ends up here, and the message always says that a lot was already
            ' assigned.
            MsgBox("Fehler. Ein markiertes Los wurde schon zugeordnet ! Kontrolle zugeordneter Lose: Schließen Sie die Zuordnungstabelle und öffnen Sie die" _
                   & " untergeordnete Tabelle des aktuellen Teilarbeitsdatensatzes (+ Symbol klicken).")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on success and on failure: it redraws the work-part grid, enables the button
            ' row again, including btnLosTA, and reloads the work parts.
            ugrTA.Refresh()

            btnSavetbpgArbeit.Enabled = True
            btnDeltbpgArbeit.Enabled = True
            btnNewtbpgArbeit.Enabled = True
            btnLosTA.Enabled = True
            btnVolInfotbpgArbeit.Enabled = True
            btnBertbpgArbeit.Enabled = True
            btnExceltbpgArbeit.Enabled = True
            btnPrinttbpgArbeit.Enabled = True
            grpSelArbeit.Enabled = True

            loadTeilarbeit()
        End Try
    End Sub
    'Vorkalkulation
    Private Sub btnZuschlagB_Click(sender As Object, e As EventArgs) Handles btnZuschlagB.Click
        Try
            If Text = "Vorkalkulation" Then openESTuKSV()
            If Text = "Modelldefinition" Then openESTuKSVModelldefinition()

            btnSavetbpgArbeit.Enabled = False
            btnDeltbpgArbeit.Enabled = False
            btnNewtbpgArbeit.Enabled = False
            ugrTA.Enabled = False
            btnVolInfotbpgArbeit.Enabled = False
            btnBertbpgArbeit.Enabled = False
            btnExceltbpgArbeit.Enabled = False
            btnPrinttbpgArbeit.Enabled = False
            grpSelArbeit.Enabled = False
            grpArbVerf.Enabled = False
            grpUmfang.Enabled = False
            grpEST.Enabled = False
            grpZeitlohn.Enabled = False
            grpStckLohn.Enabled = False
            grpRotte.Enabled = False
            grpUnternehmer.Enabled = False

            ' grpZuschlagB stays open until btncloseZuB_Click hides it again.
            grpZuschlagB.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the controls that the surcharge panel locked, hides the panel and reloads the work
    ''' parts so that changes made in it show.
    ''' </summary>
    Private Sub btncloseZuB_Click(sender As Object, e As EventArgs) Handles btncloseZuB.Click

        btnSavetbpgArbeit.Enabled = True
        btnDeltbpgArbeit.Enabled = True
        btnNewtbpgArbeit.Enabled = True
        btnVolInfotbpgArbeit.Enabled = True
        btnBertbpgArbeit.Enabled = True
        btnExceltbpgArbeit.Enabled = True
        btnPrinttbpgArbeit.Enabled = True
        grpSelArbeit.Enabled = True
        grpZuschlagB.Visible = False
        ugrTA.Enabled = True
        grpArbVerf.Enabled = True
        grpUmfang.Enabled = True
        grpEST.Enabled = True
        grpZeitlohn.Enabled = True
        grpStckLohn.Enabled = True
        grpRotte.Enabled = True
        grpUnternehmer.Enabled = True
        loadTeilarbeit()
    End Sub

    ''' <summary>
    ''' Deletes a work part's dependent rows from four tables for the current harvest. The work-part
    ''' id comes from row intTAIndex of ugrTA, while only ActiveRow is checked for Nothing. A
    ''' failing delete stops the rest, and the earlier deletes are not undone.
    ''' </summary>
    Private Sub delTeilarbeit()
        Try
            If Not IsNothing(ugrTA.ActiveRow) Then
                inthieb = CInt(ucbHiebID.Value)
                If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()

                'zugehörige LKR-Dsätze löschen
                strsql = clsDB.strDelete & " FROM M6ZuschlagBaumESTuKSV WHERE ((IDHieb = " & inthieb.ToString _
                   & ") AND (IDTeilarbeit = " & CStr(ugrTA.Rows.Item(intTAIndex).Cells("IDTeilarbeit").Value) & "))"
                ' clsDB.strDelete supplies the start of each delete statement, and each statement
                ' gets a new shared command.
                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                clsDB.sqlCommand.ExecuteNonQuery()

                'wird auch eingegeben,wenn sie den Aufarbeitungszuschlag an Rotterbeiter auszahlen - Zuordnung darf nicht doppelt vorhanden sein
                strsql = clsDB.strDelete & " FROM M6ZuschlagBaumWV WHERE ((IDHieb = " & inthieb.ToString _
                   & ") AND (IDTeilarbeit = " & CStr(ugrTA.Rows.Item(intTAIndex).Cells("IDTeilarbeit").Value) & "))"
                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                clsDB.sqlCommand.ExecuteNonQuery()

                strsql = clsDB.strDelete & " FROM M6TeilarbeitLos WHERE ((IDHieb = " & inthieb.ToString _
                    & ") AND (IDTeilarbeit = " & CStr(ugrTA.Rows.Item(intTAIndex).Cells("IDTeilarbeit").Value) & "))"
                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                clsDB.sqlCommand.ExecuteNonQuery()

                'Löschen der Stückeuuuutzsätze der event-Kosten !
                strsql = clsDB.strDelete & " FROM M6ESTStueckSaetze WHERE ((IDHieb = " & inthieb.ToString _
                  & ") AND (IDTeilarbeit = " & CStr(ugrTA.Rows.Item(intTAIndex).Cells("IDTeilarbeit").Value) & "))"
                clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
                clsDB.sqlCommand.ExecuteNonQuery()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same grpZuschlagB panel in the same way as btnZuschlagB_Click, with the form title
    ''' choosing the loader.
    ''' </summary>
    Private Sub btnSeilZuB_Click(sender As Object, e As EventArgs) Handles btnSeilZuB.Click
        Try
            If Text = "Vorkalkulation" Then openESTuKSV()
            If Text = "Modelldefinition" Then openESTuKSVModelldefinition()

            btnSavetbpgArbeit.Enabled = False
            btnDeltbpgArbeit.Enabled = False
            btnNewtbpgArbeit.Enabled = False
            btnVolInfotbpgArbeit.Enabled = False
            btnBertbpgArbeit.Enabled = False
            btnExceltbpgArbeit.Enabled = False
            btnPrinttbpgArbeit.Enabled = False
            grpSelArbeit.Enabled = False
            ugrTA.Enabled = False
            grpArbVerf.Enabled = False
            grpUmfang.Enabled = False
            grpEST.Enabled = False
            grpZeitlohn.Enabled = False
            grpStckLohn.Enabled = False
            grpRotte.Enabled = False
            grpUnternehmer.Enabled = False

            grpZuschlagB.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Creates or updates one M6ZuschlagBaumWV row for each ownership group in the harvest's
    ''' results. It sets the KurzHolz and Vermessen flags, writes them back through a command
    ''' builder and then shows grpZuBAufarb for editing.
    ''' </summary>
    Private Sub btnAufarbVerm_Click(sender As Object, e As EventArgs) Handles btnAufarbVerm.Click
        Try

            Dim DrNew As DataRow
            Dim blnNewRecord As Boolean = False

            inthieb = CInt(ucbHiebID.Value)
            intTA = CInt(lblArbID.Text)

            If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()

            'daZuschlagBaumWV dann, wenn die esSv gel. Kraft nur für die Aufarbeitung ist.
            strsql = "SELECT IDHieb, IDTeilarbeit, IDBa, Kurzholz, Vermessen" _
              & " FROM M6ZuschlagBaumWV" _
              & " WHERE (IDHIEB = " & inthieb.ToString & ")" _
              & " AND (IDTeilarbeit = " & intTA.ToString & ")" _
              & " ORDER BY IDHieb, IDTeilarbeit, IDBa "
            daZuschlagBAuf = New OleDbDataAdapter(strsql, clsDB.DBConnection1)
            ' AddWithKey loads the primary key, which Rows.Find below depends on. Because the
            ' table then has a key, a later Fill updates rows with the same key rather than adding
            ' them twice.
            daZuschlagBAuf.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' The builder derives the insert, delete and update commands from the select, and each
            ' is tied to DBConnection1 for the Update call later.
            dcbZuschlagBAuf = New OleDbCommandBuilder(daZuschlagBAuf)
            daZuschlagBAuf.InsertCommand = dcbZuschlagBAuf.GetInsertCommand()
            daZuschlagBAuf.DeleteCommand = dcbZuschlagBAuf.GetDeleteCommand()
            daZuschlagBAuf.UpdateCommand = dcbZuschlagBAuf.GetUpdateCommand()
            daZuschlagBAuf.InsertCommand.Connection = clsDB.DBConnection1
            daZuschlagBAuf.DeleteCommand.Connection = clsDB.DBConnection1
            daZuschlagBAuf.UpdateCommand.Connection = clsDB.DBConnection1
            daZuschlagBAuf.Fill(dsvork, "ZuschlagBaumWV")
            ugrZuAufarb.DataSource = dsvork.Tables("ZuschlagBaumWV")


            'holen der Besitzartengruppen aus dem Ergebnis-Dsatz
            If clsDB.UserDBConnection1.State = 0 Then clsDB.UserDBConnection1.Open()
            ' Runs on UserDBConnection1. It groups by ownership group, KurzHolz and Vermessen, so
            ' one IDBa can give several rows, ordered by descending volume within each group.
            strsql = "SELECT M6ResLos.IDHieb, M6ResLos.IDBa, M6ResLos.KurzHolz, M6ResLos.Vermessen, Sum(M6ResLos.SumEfmoR) AS SummevonSumEfmoR" _
         & " FROM M6ResLos" _
         & " GROUP BY M6ResLos.IDHieb, M6ResLos.IDBa, M6ResLos.KurzHolz, M6ResLos.Vermessen" _
         & " HAVING (M6ResLos.IDHieb = " & inthieb.ToString & ")" _
         & "ORDER BY M6ResLos.IDBa, Sum(M6ResLos.SumEfmoR) DESC;"

            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.UserDBConnection1)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader
            If clsDB.reader.HasRows = True Then

                While clsDB.reader.Read()

                    ' The reader's column positions follow the SELECT: 1 is IDBa, 2 KurzHolz, 3
                    ' Vermessen.
                    intBA = CInt(clsDB.reader.GetValue(1))

                    'DrNew aus Datenbank holen, wenn nur editiert - ansonsten neuanlage
                    DrNew = dsvork.Tables("ZuschlagBaumWV").Rows.Find(New Object() {inthieb, intTA, intBA})
                    ' The key array must follow the table's key order (hieb, work part, ownership
                    ' group). A row added in an earlier pass is found again, so for an IDBa with
                    ' groups of 120 and 40 cubic metres the flags of the 40 group are the last
                    ' written.
                    If DrNew Is Nothing Then
                        blnNewRecord = True
                        DrNew = dsvork.Tables("ZuschlagBaumWV").NewRow()
                    End If

                    DrNew("IDHieb") = inthieb
                    DrNew("IDTeilarbeit") = intTA
                    DrNew("IDBa") = intBA
                    DrNew("KurzHolz") = clsDB.reader.GetBoolean(2)
                    DrNew("Vermessen") = clsDB.reader.GetBoolean(3)

                    If blnNewRecord Then
                        dsvork.Tables("ZuschlagBaumWV").Rows.Add(DrNew)
                        ' Reset so that the next result row is tested on its own.
                        blnNewRecord = False
                    End If

                End While

                clsDB.reader.Close()

                ' Update uses commands bound to DBConnection1, which is opened here if closed;
                ' with no result rows nothing is written.
                If clsDB.DBConnection1.State = 0 Then clsDB.DBConnection1.Open()
                daZuschlagBAuf.Update(dsvork, "ZuschlagBaumWV")
                dsvork.Tables("ZuschlagBaumWV").AcceptChanges()

            End If

            btnSavetbpgArbeit.Enabled = False
            btnDeltbpgArbeit.Enabled = False
            btnNewtbpgArbeit.Enabled = False
            btnVolInfotbpgArbeit.Enabled = False
            btnBertbpgArbeit.Enabled = False
            btnExceltbpgArbeit.Enabled = False
            btnPrinttbpgArbeit.Enabled = False
            grpSelArbeit.Enabled = False
            ugrTA.Enabled = False
            grpArbVerf.Enabled = False
            grpUmfang.Enabled = False
            grpEST.Enabled = False
            grpZeitlohn.Enabled = False
            grpStckLohn.Enabled = False
            grpRotte.Enabled = False
            grpUnternehmer.Enabled = False

            grpZuBAufarb.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Undoes the table's pending row changes, so the grid does not keep values that were
            ' not saved.
            dsvork.Tables("ZuschlagBaumWV").RejectChanges()
        Finally
            ' The reader is closed also when the harvest has no result rows or an error ends the
            ' reading.
            If Not clsDB.reader Is Nothing Then clsDB.reader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Closes the processing-surcharge panel, unlocks the work-part controls and reloads the work
    ''' parts.
    ''' </summary>
    Private Sub btncloseZuAufarb_Click(sender As Object, e As EventArgs) Handles btncloseZuAufarb.Click
        btnSavetbpgArbeit.Enabled = True
        btnDeltbpgArbeit.Enabled = True
        btnNewtbpgArbeit.Enabled = True
        btnVolInfotbpgArbeit.Enabled = True
        btnBertbpgArbeit.Enabled = True
        btnExceltbpgArbeit.Enabled = True
        btnPrinttbpgArbeit.Enabled = True
        grpSelArbeit.Enabled = True
        grpZuBAufarb.Visible = False
        ugrTA.Enabled = True
        grpArbVerf.Enabled = True
        grpUmfang.Enabled = True
        grpEST.Enabled = True
        grpZeitlohn.Enabled = True
        grpStckLohn.Enabled = True
        grpRotte.Enabled = True
        grpUnternehmer.Enabled = True
        loadTeilarbeit()
    End Sub


    ''' <summary>
    ''' The EST group box is disabled as well as hidden; the work-part controls are then enabled
    ''' again and the work parts reloaded.
    ''' </summary>
    Private Sub btnCloseaEST_Click(sender As Object, e As EventArgs) Handles btnCloseaEST.Click
        Me.grpStSaEST.Enabled = False
        Me.grpStSaEST.Hide()

        btnSavetbpgArbeit.Enabled = True
        btnDeltbpgArbeit.Enabled = True
        btnNewtbpgArbeit.Enabled = True
        ugrTA.Enabled = True
        btnVolInfotbpgArbeit.Enabled = True
        btnBertbpgArbeit.Enabled = True
        btnExceltbpgArbeit.Enabled = True
        btnPrinttbpgArbeit.Enabled = True
        grpSelArbeit.Enabled = True
        grpArbVerf.Enabled = True
        grpUmfang.Enabled = True
        grpEST.Enabled = True
        grpZeitlohn.Enabled = True
        grpStckLohn.Enabled = True
        grpRotte.Enabled = True
        grpUnternehmer.Enabled = True

        loadTeilarbeit()

    End Sub


#End Region
End Class
