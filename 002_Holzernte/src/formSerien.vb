' Maintains the M0Serien records, links each one to an external data source (text, CSV, XML,
' Access file or UDL connection) and drives the import and calculation for the selected record.
' OnLoad fills one shared DataSet and binds all edit controls to BindingSourceSerie, so the
' current position of that binding source is the record every other method reads. Editing is gated
' by flagEdit: imports, tab changes and calculation refuse to run while a record is unsaved.
' Importing writes through clsHESchnittstellen, then ReadImportierteBestaende copies the imported
' stands into M0SerienZuordnung, and the Zeige… methods rebuild the grids from those tables.
' Errors collect in serieErrorListen and the serie object and are shown in tbFehlerListe and
' tbHinweisListe.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO


Public Class formSerien

    ''' <summary>
    ''' Has an OleDbCommandBuilder attached in OnLoad, so Update on the "Serien" table can write
    ''' inserts, edits and deletes back to M0Serien.
    ''' </summary>
    Dim daSerie As OleDbDataAdapter
    Dim daHerkunft As OleDbDataAdapter
    Dim daErhArt As OleDbDataAdapter
    Dim daDateiTyp As OleDbDataAdapter
    Dim daSeperator As OleDbDataAdapter
    Dim daBACodeGruppe As OleDbDataAdapter
    Dim daModell As OleDbDataAdapter
    ''' <summary>
    ''' Runs the same query as daSerie, but into a separate table "SerienNrAuswahl", so that copy is
    ''' not affected by edits on "Serien".
    ''' </summary>
    Dim daSerieAuswahl As OleDbDataAdapter
    ''' <summary>
    ''' Rows of M0SerienZuordnung for the displayed record; pbtZuordnungSpeichern_Click saves its
    ''' changes and then accepts them.
    ''' </summary>
    Dim dtModellzuweisung As DataTable
    Dim dtBAExtern As DataTable
    Dim dtBAModelle As DataTable
    Dim dtBaumart As DataTable
    ''' <summary>
    ''' Shared DataSet that holds every lookup table and the "Serien" table; the "Modell" and
    ''' "M0SerienZuordnung" tables are added to it later on demand.
    ''' </summary>
    Dim ds As DataSet
    Dim BindingSourceTabelleDB As BindingSource
    Dim BindingSourceSerieAuswahl As BindingSource
    Dim bsMozu As BindingSource
    ''' <summary>
    ''' True while the current record is being edited; BearbeitenStatus is the only place in this
    ''' class that sets it to True.
    ''' </summary>
    Dim flagEdit As Boolean
    ''' <summary>
    ''' Set when a new source file is picked, so that the next successful save removes the record's
    ''' old M0SerienZuordnung rows.
    ''' </summary>
    Dim FlagImportquelleGewechselt As Boolean
    ''' <summary>
    ''' Declared WithEvents so that serie_BestandBerechnet and serie_BestandBerechnungsStart receive
    ''' its events; it is replaced by a new instance whenever a record is selected, created or
    ''' deleted.
    ''' </summary>
    Private WithEvents serie As clsSerie
    ''' <summary>
    ''' Set in ucbSerienNr_KeyDown and read in ucbSerienNr_KeyPress, because only KeyDown reports
    ''' the key code and only KeyPress can suppress the character.
    ''' </summary>
    Dim nonNumberEntered As Boolean

    ''' <summary>
    ''' Runs before the Load event: its own code comes first and MyBase.OnLoad, called at the end,
    ''' raises Load. All data and bindings therefore exist when formSerien_Load runs.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Dim sqlstringSerie As String
        Dim sqlstringHerkunft As String
        Dim sqlstringErhebungsart As String
        Dim sqlstringDateityp As String
        Dim sqlstringSeperator As String
        Dim sqlstringCodeGruppe As String

        ds = New DataSet
        bsMozu = New BindingSource
        BindingSourceTabelleDB = New BindingSource
        BindingSourceSerieAuswahl = New BindingSource


        sqlstringSerie = "SELECT IDSerie, IDHerkunft, Beschreibung, Datum, ErhebungsArtID, ExterneDatei, ExterneTabelle, " & _
                                  "ExterneDateiTyp, ExtDatTrennZeichen, ExtDatTextindikator, " & _
                                  " ExtDatErsteZeileTitel, ExtBACodeGruppeID FROM M0Serien Order By IDSerie ASC"
        sqlstringHerkunft = "SELECT IDHerkunft, ForstamtName FROM Def1Forstamt ORDER BY IDHerkunft"
        sqlstringErhebungsart = "SELECT IDErhArt, Germ FROM DefM2ErhebungsArt WHERE IDErhArt <> 2 ORDER BY IDErhArt; "
        sqlstringDateityp = "SELECT ID, Germ FROM DefM0ImportDateiTyp ORDER BY ID"
        sqlstringSeperator = "SELECT ID, Germ FROM DefM0ImportTrennzeichen ORDER BY ID"
        sqlstringCodeGruppe = "SELECT IDBaCode, CodeGruppe FROM Def1BACodeGruppe ORDER BY IDBaCode"

        ' The command builder below derives INSERT, UPDATE and DELETE commands from this SELECT,
        ' and AddWithKey reads the primary key so updates and row lookups can match rows.
        daSerie = New OleDbDataAdapter(sqlstringSerie, DBConnection1)

        'hier oder in designer komponente bindingsource setzen für läufiges Binding
        Dim daSerieBuilder As New OleDbCommandBuilder(daSerie)
        daSerie.MissingSchemaAction = MissingSchemaAction.AddWithKey

        daHerkunft = New OleDbDataAdapter(sqlstringHerkunft, DBConnection1)
        daErhArt = New OleDbDataAdapter(sqlstringErhebungsart, DBConnection1)
        daDateiTyp = New OleDbDataAdapter(sqlstringDateityp, DBConnection1)
        daSeperator = New OleDbDataAdapter(sqlstringSeperator, DBConnection1)
        daBACodeGruppe = New OleDbDataAdapter(sqlstringCodeGruppe, DBConnection1)
        daSerieAuswahl = New OleDbDataAdapter(sqlstringSerie, DBConnection1)

        ' The connection stays open after this, and later methods also check its state before use
        ' instead of assuming it.
        If DBConnection1.State = System.Data.ConnectionState.Closed Then
            DBConnection1.Open()
        End If
        daSerie.Fill(ds, "Serien")

        daHerkunft.Fill(ds, "Herkunft")
        daErhArt.Fill(ds, "Erhebungsart")
        daDateiTyp.Fill(ds, "Dateityp")
        daSeperator.Fill(ds, "Seperator")
        daBACodeGruppe.Fill(ds, "BACodeGruppe")
        daSerieAuswahl.Fill(ds, "SerienNrAuswahl")

        ' Every bound control below follows the current position of this binding source, so moving
        ' it changes the record shown and edited everywhere on the form.
        BindingSourceSerie.DataSource = ds.Tables("Serien")
        ' Blocks the binding source from adding rows by itself; new records are created only in
        ' pbtNeu_Click, which assigns the ID and the defaults.
        BindingSourceSerie.AllowNew = False

        BindingSourceHerkunft.DataSource = ds.Tables("Herkunft")
        BindingSourceErhebArt.DataSource = ds.Tables("Erhebungsart")
        BindingSourceDateityp.DataSource = ds.Tables("Dateityp")
        BindingSourceSeperator.DataSource = ds.Tables("Seperator")
        BindingSourceBACodeGruppe.DataSource = ds.Tables("BACodeGruppe")
        BindingSourceSerieAuswahl.DataSource = ds.Tables("SerienNrAuswahl")


        ' The series number box is read-only and synced to the currency manager, so picking a
        ' number there moves BindingSourceSerie to that record.
        With ucbSerienNr
            .Textbox.ReadOnly = True
            .DataSource = BindingSourceSerie
            .SyncWithCurrencyManager = True
            .DisplayMember = "IDSerie"
            .ValueMember = "IDSerie"


            .DataBindings.Add("Text", BindingSourceSerie, "IDSerie")
            tbSerienNr.DataBindings.Add("Text", BindingSourceSerie, "IDSerie")
            tbBeschreibung.DataBindings.Add("Text", BindingSourceSerie, "Beschreibung")
            tbExterneDatei.DataBindings.Add("Text", BindingSourceSerie, "ExterneDatei")
            lblErstellungsdatum.DataBindings.Add("Text", BindingSourceSerie, "Datum")
            ckbTitel.DataBindings.Add("Checked", BindingSourceSerie, "ExtDatErsteZeileTitel")
            ckbIndikator.DataBindings.Add("Checked", BindingSourceSerie, "ExtDatTextindikator")

            ' Binds both SelectedValue and Text to ExterneTabelle, so a stored table name is shown
            ' even before ZugriffDatenbankExtern fills the list of tables.
            With cbxTabelleDB
                .DataBindings.Add("SelectedValue", BindingSourceSerie, "ExterneTabelle")
                .DataBindings.Add("Text", BindingSourceSerie, "ExterneTabelle")

            End With

            ' Each lookup combo shows its text column but writes its ID column, through the
            ' SelectedValue binding, into the matching column of the current Serien row.
            With cbxHerkunft
                .DataSource = BindingSourceHerkunft
                .DisplayMember = "ForstamtName"
                .ValueMember = "IDHerkunft"
                .DataBindings.Add("SelectedValue", BindingSourceSerie, "IDHerkunft")
            End With

            With cbxErhebungsart
                .DataSource = BindingSourceErhebArt
                .DisplayMember = "Germ"
                .ValueMember = "IDErhArt"
                .DataBindings.Add("SelectedValue", BindingSourceSerie, "ErhebungsArtID")
            End With

            With cbxFileType
                .DataSource = BindingSourceDateityp
                .DisplayMember = "Germ"
                .ValueMember = "ID"
                .DataBindings.Add("SelectedValue", BindingSourceSerie, "ExterneDateiTyp")
            End With

            With Me.cbxSeperator
                .DataSource = BindingSourceSeperator
                .DisplayMember = "Germ"
                .ValueMember = "ID"
                .DataBindings.Add("SelectedValue", BindingSourceSerie, "ExtDatTrennZeichen")
            End With

            With cbxBACodeGruppe
                .DataSource = BindingSourceBACodeGruppe
                .DisplayMember = "CodeGruppe"
                .ValueMember = "IDBaCode"
                .DataBindings.Add("SelectedValue", BindingSourceSerie, "ExtBACodeGruppeID")
            End With

        End With

        ' Starts read-only with the text and CSV controls hidden, until the user presses
        ' Bearbeiten or a file name is filled in.
        BearbeitenStatus(False)
        SetBearbeitenStatusTxtDatei(False)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Loads the records of M1HiebID marked as Modell for the current record's ErhebungsArtID into
    ''' the "Modell" table and binds ucbModell to them.
    ''' </summary>
    Private Sub GetDataModellListe()
        Dim sqlstringModell As String
        Dim ErhebungsartID As Short

        Try
            ' Fill adds to an existing table, so the old rows are cleared first; otherwise models
            ' of the previously shown record would stay in the list.
            If Not ds.Tables("Modell") Is Nothing Then
                ds.Tables("Modell").Clear()
            End If

            ucbModell.Refresh()
            If Not BindingSourceSerie Is Nothing Then
                ' CShort fails on a null ErhebungsArtID; the Catch below then reports it and the
                ' model list stays empty.
                ErhebungsartID = CShort(BindingSourceSerie.Current.Item("ErhebungsArtID"))
            Else
                MsgBox("Datenquelle (BindingSourceSerie) nicht definiert; ErhebungsartID kann nicht gelesen werden.")
                Exit Sub
            End If

            ' The ID is a Short, so concatenating it into the SQL text gives only digits, for
            ' example "... M2_ErhebungsArtID = 3 ;".
            sqlstringModell = "SELECT IDHieb, ModellKennung FROM M1HiebID WHERE Modell = True AND M2_ErhebungsArtID = " & ErhebungsartID.ToString & " ;"
            daModell = New OleDbDataAdapter(sqlstringModell, DBConnection1)
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            daModell.Fill(ds, "Modell")
            BindingSourceModell.DataSource = ds.Tables("Modell")

            With ucbModell
                .DataSource = BindingSourceModell
                .SyncWithCurrencyManager = True
                .DisplayMember = "IDHieb"
                .ValueMember = "IDHieb"
            End With

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try


    End Sub
    ''' <summary>
    ''' Empties the error and hint lists when the form closes, so the next time this form is opened
    ''' it starts with no old messages.
    ''' </summary>
    Private Sub formSerien_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not serie Is Nothing Then
            serie.LoescheFehlerliste()
            serie.LoescheHinweisliste()
        End If
        serieErrorListen.LoescheFehlerliste()
        serieErrorListen.LoescheHinweisliste()
    End Sub

    ''' <summary>
    ''' Runs after OnLoad has bound the data. Sets the working size, then maximizes, and hides the
    ''' XML grid until a file needs it.
    ''' </summary>
    Private Sub formSerien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = 734
        Me.Width = 1016
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        nonNumberEntered = False

        dgvXML.Height = 196
        dgvXML.Width = 926
        dgvXML.Visible = False
        tbQuelle.Height = 196
        tbQuelle.Width = 926


        ' Points the shared connection variables at this form's connections; cnnDbWork is later
        ' passed to clsHESchnittstellen and cnnDbHieb is used for M0SerienZuordnung.
        cnnDbHieb = DBConnection1
        cnnDbWork = userDBConnection1

        ' Fills the tree species assignment table only once, when it is still empty.
        If ghtBABDAT Is Nothing OrElse ghtBABDAT.Count = 0 Then
            ReadDef1BaZuordnung()
        End If

        serieErrorListen.LoescheFehlerliste()
        serieErrorListen.LoescheHinweisliste()

    End Sub

    Private Sub pbtOpenQuelle_Click(sender As Object, e As EventArgs) Handles pbtOpenQuelle.Click
        OpenFileDialogExtDatei.ShowDialog()
    End Sub

    ''' <summary>
    ''' Takes the chosen path and preselects the file type whose display text matches the extension;
    ''' the checks are independent, and at most one of them can match.
    ''' </summary>
    Private Sub OpenFileDialogExtDatei_FileOk(sender As Object, e As CancelEventArgs) Handles OpenFileDialogExtDatei.FileOk
        ' Setting the text raises tbExterneDatei_TextChanged, which updates which source controls
        ' are visible.
        tbExterneDatei.Text = OpenFileDialogExtDatei.FileName
        ' The extension is compared without regard to case.
        If tbExterneDatei.Text.ToString.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) Then
            cbxFileType.Text = "Textdatei"
        End If
        If tbExterneDatei.Text.ToString.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) Then
            cbxFileType.Text = "MS Access Datenbank"
        End If
        If tbExterneDatei.Text.ToString.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then
            cbxFileType.Text = "XML-Datei"
        End If
        If tbExterneDatei.Text.ToString.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then
            cbxFileType.Text = "CSV-Datei"
        End If

        ' Tells pbtSave_Click to delete the record's existing stand assignments, because they came
        ' from the previous source.
        FlagImportquelleGewechselt = True

        ' Clears the old file preview so it cannot be mistaken for the new file's content.
        tbQuelle.Clear()

    End Sub

    ''' <summary>
    ''' Clears messages and the work import tables, validates the input, writes the current record
    ''' to M0Serien and reselects it by number.
    ''' </summary>
    Private Sub pbtSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtSave.Click
        Try
            tbFehlerListe.Clear()
            tbHinweisListe.Clear()
            If Not serie Is Nothing Then
                serie.LoescheFehlerliste()
                serie.LoescheHinweisliste()
                serieErrorListen.LoescheFehlerliste()
                serieErrorListen.LoescheHinweisliste()
            End If

            ' Both work tables are emptied on every save, so imported data from before the change
            ' cannot be used with the changed record.
            DeleteTabelleWork("M0SerienExternSchaetzung")
            DeleteTabelleWork("M0SerienExternVoll")

            If SerienAngabenOK() Then
                Dim SerienNr As Integer
                Dim result As Integer

                ' Commits the values still held in the bound controls into the DataRow; without
                ' this Update would not see the last edits.
                BindingSourceSerie.EndEdit()

                SerienNr = serie.ID
                result = 1

                ' Sends all pending row changes of "Serien", including a row added by
                ' pbtNeu_Click, to the database.
                daSerie.Update(ds, "Serien")
                ucbSerienNr.Refresh()
                If Not result = 0 Then
                    ucbSerienNr.Value = SerienNr
                End If

                ' Old assignment rows are removed only after the record itself was saved and only
                ' if the source was changed in this edit.
                If Me.FlagImportquelleGewechselt Then DeleteRecordausM0Serienzuordnung(SerienNr)
                BearbeitenStatus(False)
                Me.FlagImportquelleGewechselt = False
            End If
        Catch ex As Exception

            ' Any failure in the steps above ends up here and the form stays in edit mode.
            MessageBox.Show("Update fehlgeschlagen. Wählen Sie die Seriennummer aus der Auswahlliste erneut aus und wiederholen Sie die Änderung.", ex.Message)
        End Try

    End Sub

    Private Sub pbtAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtAbbrechen.Click
        ' Drops the pending edit of the current row and returns to read-only mode.
        BindingSourceSerie.CancelEdit()
        BearbeitenStatus(False)

    End Sub


    ''' <summary>
    ''' Removes the current record from the database and its dependent hiebe, then moves to the last
    ''' remaining record and builds a new serie object for it.
    ''' </summary>
    Private Sub pbtDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtDelete.Click

        If BindingSourceSerie.AllowRemove Then
            Dim geloeschteSerieID As Integer = CInt(CType(BindingSourceSerie.Current, DataRowView)("IDSerie"))
            BindingSourceSerie.RemoveCurrent()
            ' RemoveCurrent only marks the row deleted; this Update sends the DELETE to M0Serien.
            daSerie.Update(ds, "Serien")

            ' The ID was read from the row before it was removed.
            DeleteSerienHiebe(geloeschteSerieID)

            BindingSourceSerie.ResetBindings(False)
            ' After the deletion the last record is selected, and ucbSerienNr.Value follows it
            ' because it is synced to the currency manager.
            BindingSourceSerie.MoveLast()
            ucbSerienNr.Refresh()

            If Not serie Is Nothing Then
                serie = Nothing
            End If

            ' The serie object must always match the selected record, because
            ' StartSerienberechnung and ImportExternTextCSV read its ID.
            serie = New clsSerie(CInt(ucbSerienNr.Value), strSprache)

        End If
    End Sub


    ''' <summary>
    ''' Creates a new record in the DataSet only; it reaches the database when pbtSave_Click calls
    ''' Update.
    ''' </summary>
    Private Sub pbtNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtNeu.Click
        Dim newDR As DataRow
        Dim serienNr As Integer
        Try
            BindingSourceSerie.AllowNew = True
            If BindingSourceSerie.AllowNew Then
                BearbeitenStatus(True)
                ' Takes the highest IDSerie returned and adds one; with a highest ID of 17 the new
                ' record gets 18.
                serienNr = GetM0SerienIDSerieMax() + 1

                If Not serie Is Nothing Then
                    serie = Nothing
                End If

                serie = New clsSerie(serienNr, strSprache)
                ' Sets only the ID, creation date and defaults for the check boxes and code group;
                ' the remaining fields come from the bound controls during editing.
                newDR = ds.Tables("Serien").NewRow()
                newDR.Item("IDSerie") = serie.ID
                newDR.Item("Datum") = Date.Now.ToString
                newDR.Item("ExtDatTextindikator") = False
                newDR.Item("ExtDatErsteZeileTitel") = False
                newDR.Item("ExtBACodeGruppeID") = 1

                ds.Tables("Serien").Rows.Add(newDR)
                ' The table is ordered by IDSerie and the new row has the highest ID, so the last
                ' position is the new record.
                BindingSourceSerie.MoveLast()
                BindingSourceSerie.AllowNew = False
            End If
        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form and re-enables its menu entry on form1HE; while editing, the user must first
    ''' confirm that the edit is dropped.
    ''' </summary>
    Private Sub pbtEnde_Click(sender As Object, e As EventArgs) Handles pbtEnde.Click

        If flagEdit Then
            ' bleibimEdit returns False when the user agrees to stop editing, which also clears
            ' flagEdit.
            If bleibimEdit() = False Then
                My.Forms.form1HE.SeriendefinitionToolStripMenuItem.Enabled = True
                Me.Close()
            Else
                MsgBox("Zuerst Änderungen speichen oder verwerfen !")
            End If
        Else
            My.Forms.form1HE.SeriendefinitionToolStripMenuItem.Enabled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Asks whether to cancel the edit and returns True (stay in the form) unless the user answers
    ''' Yes.
    ''' </summary>
    Private Function bleibimEdit() As Boolean
        Dim bleiben As Boolean = True

        strmessage = " Wollen Sie den Editiervorgang abbrechen ? "
        msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung")

        If msgbres = MsgBoxResult.Yes Then
            bleiben = False
            flagEdit = False
        End If
        Return bleiben
    End Function

    ''' <summary>
    ''' Switches to edit mode and then re-evaluates the file name, because several file type
    ''' reactions in DateinamenFeldChanged only run while flagEdit is True.
    ''' </summary>
    Private Sub pbtBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtBearbeiten.Click
        BearbeitenStatus(True)

        DateinamenFeldChanged()
    End Sub

    ''' <summary>
    ''' Sets flagEdit and enables the edit controls together, so the flag and what the user may
    ''' change always agree; Bearbeiten and the other buttons are switched in opposite directions.
    ''' </summary>
    Private Sub BearbeitenStatus(ByVal bearbeiten As Boolean)

        flagEdit = bearbeiten

        cbxHerkunft.Enabled = bearbeiten
        tbBeschreibung.Enabled = bearbeiten
        cbxErhebungsart.Enabled = bearbeiten
        cbxFileType.Enabled = bearbeiten
        cbxSeperator.Enabled = bearbeiten
        ckbIndikator.Enabled = bearbeiten
        ckbTitel.Enabled = bearbeiten
        cbxBACodeGruppe.Enabled = bearbeiten
        tbExterneDatei.Enabled = bearbeiten
        cbxTabelleDB.Enabled = bearbeiten
        pbtSave.Enabled = bearbeiten
        pbtOpenQuelle.Enabled = bearbeiten

        pbtBearbeiten.Enabled = Not bearbeiten
        pbtAbbrechen.Enabled = bearbeiten

    End Sub

    ''' <summary>
    ''' Shows the separator, text indicator, title row and preview controls for text or CSV sources,
    ''' and the table picker otherwise; the two groups are never visible together.
    ''' </summary>
    Private Sub SetBearbeitenStatusTxtDatei(ByVal bearbeiten As Boolean)
        cbxSeperator.Visible = bearbeiten
        ckbIndikator.Visible = bearbeiten
        ckbTitel.Visible = bearbeiten
        tbQuelle.Visible = bearbeiten
        lblSeperator.Visible = bearbeiten

        lblTabelle.Visible = Not bearbeiten
        cbxTabelleDB.Visible = Not bearbeiten

    End Sub

    ''' <summary>
    ''' Called whenever the path changes, whether by typing, by the file dialog or by the binding
    ''' when another record is shown.
    ''' </summary>
    Private Sub tbExterneDatei_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbExterneDatei.TextChanged
        DateinamenFeldChanged()
        BindingSourceTabelleDB.ResetBindings(False)

    End Sub

    ''' <summary>
    ''' Chooses which source controls are shown from the extension of the path. .txt and .csv show
    ''' the text controls. While editing, .xml shows the preview grid, and .udl or .mdb also load
    ''' the list of tables.
    ''' </summary>
    Private Sub DateinamenFeldChanged()
        'setzen von vis/disabilities anhand des Filetypes
        dgvXML.Visible = False
        BindingSourceTabelleDB.ResetBindings(False)

        ' Or is used here, so both EndsWith calls are evaluated; a path ending in ".CSV" counts as
        ' text because the comparison ignores case.
        Dim fileTypeText As Boolean = tbExterneDatei.Text.ToString.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) Or _
                                      tbExterneDatei.Text.ToString.EndsWith(".csv", StringComparison.OrdinalIgnoreCase)

        SetBearbeitenStatusTxtDatei(fileTypeText)

        If flagEdit And tbExterneDatei.Text.ToString.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then
            dgvXML.Visible = True
            ' XML has no tables to choose from, so the table picker is hidden even though
            ' SetBearbeitenStatusTxtDatei just showed it.
            cbxTabelleDB.Visible = False
        End If

        If flagEdit And tbExterneDatei.Text.ToString.EndsWith(".udl", StringComparison.OrdinalIgnoreCase) Then
            ZugriffDatenbankExtern(tbExterneDatei.Text.ToString)
            dgvXML.Visible = True
            cbxTabelleDB.Visible = True
        End If

        If flagEdit And tbExterneDatei.Text.ToString.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) Then
            ZugriffDatenbankExtern(tbExterneDatei.Text.ToString)
            dgvXML.Visible = True
            cbxTabelleDB.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Shows a preview of the source: raw text for .txt and .csv, the parsed table for .xml, and
    ''' the chosen table for .mdb or .udl.
    ''' </summary>
    Private Sub pbtOpenFile_Click(sender As Object, e As EventArgs) Handles pbtOpenFile.Click
        Dim dateiNameExtern As String

        dateiNameExtern = tbExterneDatei.Text.Trim

        ' An empty path does nothing and shows no message; a path that does not exist shows the
        ' warning below.
        If Not String.IsNullOrEmpty(dateiNameExtern) Then
            If File.Exists(dateiNameExtern) Then

                If tbExterneDatei.Text.ToString.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) Or _
                   tbExterneDatei.Text.ToString.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then
                    tbQuelle.Text = IO.File.ReadAllText(dateiNameExtern)
                    tbQuelle.Visible = True
                    dgvXML.Visible = False
                    Exit Sub
                ElseIf tbExterneDatei.Text.ToString.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then
                    ZeigeXMLdaten(dateiNameExtern)
                    tbQuelle.Visible = False
                    dgvXML.Visible = True
                    Exit Sub
                ElseIf tbExterneDatei.Text.ToString.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) Or _
                        tbExterneDatei.Text.ToString.EndsWith(".udl", StringComparison.OrdinalIgnoreCase) Then
                    Dim externeTabelle As String = String.Empty
                    externeTabelle = cbxTabelleDB.Text.ToString
                    ' A database source without a chosen table cannot be previewed, so the method
                    ' ends without showing anything.
                    If externeTabelle <> String.Empty Then
                        ZeigeTabelleninhalt(dateiNameExtern, externeTabelle)
                        tbQuelle.Visible = False
                        dgvXML.Visible = True
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("Achtung: Quell-Datei nicht am angegebenen Ort !")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the .mdb or .udl source, reads all rows of the given table and shows them in dgvXML;
    ''' the connection is closed in Finally even after an error.
    ''' </summary>
    Private Sub ZeigeTabelleninhalt(ByVal Dateiname As String, ByVal Tabellenname As String)
        Dim adocon As OleDbConnection = Nothing
        Dim sqlstring As String
        Try
            ' A name matching neither extension leaves adocon Nothing and shows nothing.
            If Dateiname.ToString.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) Then
                adocon = GetConnectionMDB(Dateiname)
            End If
            If Dateiname.ToString.ToLower.EndsWith(".udl") Then
                adocon = GetConnectionUDL(Dateiname)
            End If

            If Not adocon Is Nothing Then
                ' The table name is bracketed and any "]" in it doubled, so names with spaces or
                ' brackets still form one identifier; "a]b" becomes "[a]]b]".
                sqlstring = "SELECT * FROM [" & Tabellenname.Replace("]", "]]") & "]"
                Dim adocmd As OleDbCommand = New OleDbCommand(sqlstring, adocon)
                Dim da As New OleDbDataAdapter(adocmd)
                ' This local DataSet hides the form's field ds, so the preview data never mixes
                ' with the form's own tables.
                Dim ds As New DataSet

                adocon.Open()
                adocmd.ExecuteNonQuery()

                da.Fill(ds, "SerienDaten")
                Me.dgvXML.DataSource = ds.Tables("SerienDaten")

                adocon.Close()

            End If
        Catch exp As Exception

            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & exp.Message & vbCrLf & " Quelle:" & vbTab & exp.Source & vbCrLf & _
                   " Methode:" & vbTab & exp.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & exp.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            If Not adocon Is Nothing Then adocon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lets DataSet.ReadXml infer tables from the file and shows the first one; nested elements can
    ''' produce more tables, but only Tables(0) is displayed.
    ''' </summary>
    Private Sub ZeigeXMLdaten(ByVal DateinameXML As String)
        Try
            Dim XMLDataset As New DataSet

            XMLDataset.ReadXml(DateinameXML)

            Me.dgvXML.DataSource = XMLDataset.Tables(0)

        Catch exp As Exception

            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & exp.Message & vbCrLf & " Quelle:" & vbTab & exp.Source & vbCrLf & _
                   " Methode:" & vbTab & exp.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & exp.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub

    ''' <summary>
    ''' Opens an .mdb file or a UDL connection, sets the file type from the provider name and fills
    ''' cbxTabelleDB with the source's table names.
    ''' </summary>
    Private Sub ZugriffDatenbankExtern(ByVal filename As String)
        Dim adocon As OleDbConnection = Nothing
        Dim dt As DataTable
        Dim DBProvider As String = ""

        Try
            ' A name with neither extension leaves adocon Nothing, so the next line raises and the
            ' Catch shows the message.
            If filename.ToString.EndsWith(".udl", StringComparison.OrdinalIgnoreCase) Then adocon = GetConnectionUDL(filename)
            If filename.ToString.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) Then adocon = GetConnectionMDB(filename)

            DBProvider = adocon.Provider.ToString

            ' The provider name decides the file type text, so a UDL pointing to an Access file is
            ' stored as an Access type and not by its extension.
            If DBProvider.Contains("Microsoft.Jet.OLEDB") Then cbxFileType.Text = "MS Access Datenbank"
            If DBProvider.Contains("SQLOLEDB") Then cbxFileType.Text = "MS SQL Server"

            adocon.Open()
            ' GetSchema("Tables") returns one row per table with a TABLE_NAME column, which the
            ' combo uses for both display and value.
            dt = adocon.GetSchema("Tables")
            Me.BindingSourceTabelleDB.DataSource = dt

            With cbxTabelleDB
                .DisplayMember = "TABLE_NAME"
                .ValueMember = "TABLE_NAME"
                .DataSource = BindingSourceTabelleDB
            End With

        Catch exp As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & exp.Message & vbCrLf & " Quelle:" & vbTab & exp.Source & vbCrLf & _
                   " Methode:" & vbTab & exp.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & exp.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            If Not adocon Is Nothing Then adocon.Close()
        End Try
    End Sub


    ''' <summary>
    ''' A preview belongs to the record it was loaded for, so it is cleared when another record
    ''' becomes current.
    ''' </summary>
    Private Sub BindingSourceSerie_PositionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BindingSourceSerie.PositionChanged
        Me.dgvXML.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Imports the external data of the selected record, shows the collected errors and rebuilds
    ''' the assignment, species and model grids.
    ''' </summary>
    Private Sub pbtBestandImport_Click(sender As Object, e As EventArgs) Handles pbtBestandImport.Click
        Dim iIDSerie As Short

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The number passes through Int32 before Short; a value above 32767 raises an
            ' overflow, which the Catch reports.
            iIDSerie = CShort(Convert.ToInt32(ucbSerienNr.Value))
            ImportiereBestandExtern(iIDSerie)


            ' ImportiereBestandExtern writes errors into serieErrorListen instead of showing them,
            ' so they are listed here after it returns.
            If serieErrorListen.GetFehlerliste.Count > 0 Then
                For Each strFehler As Object In serieErrorListen.GetFehlerliste
                    tbFehlerListe.Text = tbFehlerListe.Text & strFehler.ToString + ControlChars.NewLine
                Next
            End If

            ' The grids are rebuilt after the import so they show the rows it just wrote.
            ZeigeM0SerienZuordnung(iIDSerie)
            ZeigeWorkM0SerienExternVollBA()
            ZeigeBAModelle()
        Catch ex As Exception

            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Checks the current record's type, collection type and source file, calls the import for its
    ''' type and then copies the imported stands into M0SerienZuordnung. Runs only when not editing,
    ''' because an unsaved record may not match the database.
    ''' </summary>
    Private Sub ImportiereBestandExtern(ByVal IdSerie As Integer)

        Dim strExterneDatei As String
        Dim shortFiletype As Short
        Dim shortErhebungsart As Short

        Dim drvCurrent As DataRowView

        Try
            drvCurrent = CType(BindingSourceSerie.Current, DataRowView)


            If Not flagEdit Then

                ' A missing file type or collection type stops the import with a message, and the
                ' same message is added to serieErrorListen so it also appears in tbFehlerListe.
                If Not IsDBNull(drvCurrent("ExterneDateiTyp")) Then
                    shortFiletype = CShort(drvCurrent("ExterneDateiTyp"))
                Else
                    Dim strMessage As String = "Abbruch des Imports : Angabe Dateityp für externe Datei nicht angegeben."
                    MsgBox(strMessage)
                    serieErrorListen.FehlerHinzufügen(strMessage)
                    Exit Sub
                End If

                If Not IsDBNull(drvCurrent("ErhebungsartID")) Then
                    shortErhebungsart = CShort(drvCurrent("ErhebungsartID"))
                Else
                    Dim strMessage As String = "Abbruch des Imports : Angabe Erhebungsart für externe Datei nicht angegeben."
                    MsgBox(strMessage)
                    serieErrorListen.FehlerHinzufügen(strMessage)
                    Exit Sub
                End If


                ' The existence check runs only for a non-empty name; a null file name stops with
                ' a message that is not added to the error list.
                If Not drvCurrent("ExterneDatei").Equals(System.DBNull.Value) Then   ' Name der Datei mit externen Daten
                    strExterneDatei = CStr(drvCurrent("ExterneDatei"))
                    If Not String.IsNullOrEmpty(strExterneDatei) Then
                        If Not File.Exists(strExterneDatei) Then
                            Dim strMessage As String = "Abbruch des Imports : Pfad/Dateiname der externen Datei existiert nicht."
                            MsgBox(strMessage)
                            serieErrorListen.FehlerHinzufügen(strMessage)
                            Exit Sub
                        End If
                    End If
                Else
                    MsgBox("Abbruch wegen fehlender/falscher Schnittstellenangabe: Dateiname und Pfad der externen Datei wurde nicht für die Serie angegeben oder andere Angabe falsch.")
                    Exit Sub
                End If

                ' File types 1 and 6 go through the text import and 2, 4 and 5 through the OLE DB
                ' import; any other value imports nothing, but ReadImportierteBestaende still runs
                ' on the existing work tables.
                Select Case shortFiletype
                    Case 1
                        ImportExternTextCSV(drvCurrent, False)
                    Case 2, 4, 5
                        ImportExternOleDB(drvCurrent)
                    Case 6
                        ImportExternTextCSV(drvCurrent, False)

                End Select

                ' Runs after the import because it reads the work tables that the import has just
                ' filled.
                ReadImportierteBestaende(IdSerie, shortErhebungsart)
            Else
                MsgBox("Seriendatensatz noch nicht abgespeichert ! Vervollständigen Sie den Seriendatensatz und speichern Sie ihn ab, bevor Sie weiterarbeiten .")
                tabSerien.SelectedTab = tabSerien.TabPages(0)
            End If
        Catch ex As Exception
            ' Errors are added to the list rather than shown, so the caller lists them together
            ' with the validation messages.
            Dim errStr As String

            errStr = Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------"

            serieErrorListen.FehlerHinzufügen(errStr)
        End Try
    End Sub

    ''' <summary>
    ''' Reads file, table, collection type and code group from the record, stops with a message at
    ''' the first missing one, and hands the work connection and code group to clsHESchnittstellen
    ''' for the import.
    ''' </summary>
    Private Sub ImportExternOleDB(ByVal drvCurrent As DataRowView)
        Dim ExterneDatei As String
        Dim ExterneTabelle As String
        Dim shortErhebungsart As Short
        Dim shortCodeGruppeID As Short

        If Not drvCurrent("ExterneDatei").Equals(System.DBNull.Value) Then   ' Name der Datei mit externen Daten
            ExterneDatei = CStr(drvCurrent("ExterneDatei"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: Dateiname und Pfad der externen Datenquelle wurde nicht für die Serie angegeben.")
            Exit Sub
        End If

        If Not drvCurrent("ExterneTabelle").Equals(System.DBNull.Value) Then
            ExterneTabelle = CStr(drvCurrent("ExterneTabelle"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: Name der Tabelle der externen Datenquelle wurde nicht für die Serie angegeben.")
            Exit Sub
        End If

        If Not drvCurrent("ErhebungsArtID").Equals(System.DBNull.Value) Then   ' Art der Erhebung (Vollerhebung/Schätzverfahren) ist Modellabhängig
            shortErhebungsart = CShort(drvCurrent("ErhebungsArtID"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: ErhebungsartID der externen Datenquelle wurde nicht für die Serie angegeben.")
            Exit Sub
        End If

        If Not drvCurrent("ExtBACodeGruppeID").Equals(System.DBNull.Value) Then
            shortCodeGruppeID = CShort(drvCurrent("ExtBACodeGruppeID"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: Die Art des Baumartencodes der externen Datei wurde nicht für die Serie angegeben.")
            Exit Sub
        End If

        Try
            Dim sImport As clsHESchnittstellen

            sImport = New clsHESchnittstellen(cnnDbWork, shortCodeGruppeID)
            ' Only collection types 1 and 3 have an OLE DB import; any other value makes no import
            ' call.
            Select Case shortErhebungsart
                Case 1
                    sImport.ImportOLEDbTabelleVollerhebung(ExterneDatei, ExterneTabelle)
                Case 3
                    sImport.ImportOLEDbTabelleSchaetzung(ExterneDatei, ExterneTabelle)
            End Select
            ' Replaces serieErrorListen with the import object's lists, unlike the text import,
            ' which appends to the existing list.
            serieErrorListen = sImport.GetHEErrorListen
        Catch ex As Exception

            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub

    'Anzeigeroutinen
    Private Sub ZeigeM0SerienZuordnung(ByVal IDSerie As Short)

        ' Uses a new binding source each time, so the grid does not keep the previous record's
        ' data source or current position.
        If Not bsMozu Is Nothing Then
            bsMozu = Nothing
        End If

        bsMozu = New BindingSource

        Try
            ' Returns an empty table when the record has no assignments, and Nothing only if
            ' loading failed.
            dtModellzuweisung = GetDataModellzuweisung(IDSerie)

            If dtModellzuweisung Is Nothing Then
                dgvMozu.DataSource = Nothing
            Else
                bsMozu.DataSource = dtModellzuweisung
                dgvMozu.Columns.Clear()
                ' A freshly loaded table has no changes, so saving stays disabled until a model is
                ' assigned or a row is removed.
                pbtZuordnungSpeichern.Enabled = False
                dgvMozu.DataSource = bsMozu

                dgvMozu.Columns.Remove("IDSerie")
                Dim istColumn As New DataGridViewTextBoxColumn
                With istColumn
                    .DataPropertyName = "IDSerie"
                    .HeaderText = "Serie"
                    .DisplayIndex = 0
                    .Width = 40
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .BackColor = Color.LightGray
                    End With
                    ' The series column stays bound but hidden, because every row shows the same
                    ' record.
                    .Visible = False
                End With

                dgvMozu.Columns.Add(istColumn)

                dgvMozu.Columns.Remove("IDBestand")
                Dim Nummer As New DataGridViewTextBoxColumn
                With Nummer
                    .DataPropertyName = "IDBestand"
                    .HeaderText = "Bestand"
                    .DisplayIndex = 1
                    .Width = 50
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .ReadOnly = True
                End With

                dgvMozu.Columns.Add(Nummer)

                dgvMozu.Columns.Remove("Kennung")
                Dim Kennung As New DataGridViewTextBoxColumn
                With Kennung
                    .DataPropertyName = "Kennung"
                    .HeaderText = "Kennung"
                    .DisplayIndex = 2
                    .Width = 160
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With
                    .ReadOnly = True
                End With
                dgvMozu.Columns.Add(Kennung)

                dgvMozu.Columns.Remove("ModellHiebID")
                Dim col3 As New DataGridViewTextBoxColumn
                With col3
                    .DataPropertyName = "ModellHiebID"
                    .HeaderText = "HiebID-Modell"
                    .DisplayIndex = 3
                    .Width = 80
                    ' Unlike Bestand and Kennung, this column is not read-only, so model IDs can
                    ' also be typed directly.
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                dgvMozu.Columns.Add(col3)
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Loads the M0SerienZuordnung rows for one record, ordered by IDBestand, with key information
    ''' so the changed table can later be saved by SetDataModellzuweisung.
    ''' </summary>
    Private Function GetDataModellzuweisung(ByVal IDSerie As Short) As DataTable
        Dim p_data As OleDbParameter = New OleDbParameter
        Dim sqlstring As String = Nothing
        Dim DT As DataTable = Nothing

        Try

            ' OLE DB binds "?" by position, so the name "@IDSerie" given to the parameter below
            ' plays no part in the query.
            sqlstring = "SELECT IDSerie, IDBestand, Kennung, ModellHiebID FROM M0SerienZuordnung WHERE IdSerie = ? ORDER BY IDBestand;"
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sqlstring, DBConnection1)
            Dim cmd As OleDbCommand = New OleDbCommand(sqlstring, cnnDbHieb)
            Dim paramdata As OleDbParameter = cmd.Parameters.Add("@IDSerie", OleDbType.SmallInt)
            paramdata.SourceColumn = "IDSerie"
            paramdata.Value = IDSerie
            da.SelectCommand = cmd
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            DT = New DataTable
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()

            da.Fill(DT)

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            ' Assigned in Finally, so the caller receives the table even if Fill failed partway;
            ' it is Nothing only if the failure came before it was created.
            GetDataModellzuweisung = DT
        End Try
    End Function

    ''' <summary>
    ''' Writes the added, changed and deleted rows of dt to M0SerienZuordnung, using commands the
    ''' command builder derives from this SELECT and the table's key.
    ''' </summary>
    Private Sub SetDataModellzuweisung(ByRef dt As DataTable)
        Dim cmd As System.Data.OleDb.OleDbCommand = DBConnection1.CreateCommand
        Dim da As OleDbDataAdapter

        cmd.Connection = cnnDbHieb
        cmd.CommandText = "SELECT IDSerie, IDBestand, Kennung, ModellHiebID FROM M0Serienzuordnung"
        da = New OleDbDataAdapter(cmd)
        Dim cb As New OleDbCommandBuilder(da)
        cb.DataAdapter = da

        If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()

        ' Update opens and closes the connection as needed; each row's RowState decides whether it
        ' is inserted, updated or deleted.
        da.Update(dt)

    End Sub

    ''' <summary>
    ''' Copies the stands of the work import table into M0SerienZuordnung: new Kennung values get
    ''' the next IDBestand, and for an IDBestand that already exists only FlagMitGueten is updated.
    ''' Returns False if anything raised.
    ''' </summary>
    Private Function ReadImportierteBestaende(ByVal IdSerie As Integer, ByVal Erhebungsart As Short) As Boolean
        Dim dtImportBestaende As DataTable = Nothing
        Dim sqlstring As String

        Dim newBestandDR As DataRow

        Dim bOK As Boolean = True

        Try
            ' Only collection types 1 and 3 select a table; any other value leaves it Nothing, so
            ' the loop raises and the Catch returns False.
            Select Case Erhebungsart
                Case 1
                    dtImportBestaende = GetTableM0SerienExternVoll()
                Case 3
                    dtImportBestaende = GetTableM0SerienExternSchaetzung()
            End Select
            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
            sqlstring = "SELECT IDSerie, IDBestand, Kennung, ModellHiebID, FlagMitGueten FROM M0SerienZuordnung;"
            Dim cmd As OleDbCommand = New OleDbCommand(sqlstring, cnnDbHieb)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            If cnnDbHieb.State = ConnectionState.Open Then
                ' Fills into the shared DataSet; the adapter reopens the connection itself on the
                ' later Update calls.
                da.Fill(ds, "M0SerienZuordnung")
                cnnDbHieb.Close()

                ' Creating the builder attaches it to da, which gives the Update calls below their
                ' INSERT and UPDATE commands.
                Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)


                '''V: Hiebe aus Bestaenden ziehen übertragen
                Dim ind As Short = 0
                Dim ModellHiebID As Integer
                ' Numbering example: imported rows A, B, C where B already exists for this record
                ' by Kennung and model. A gets IDBestand 1, B is skipped without using a number,
                ' and C gets 2.
                For Each daternewBestand As DataRow In dtImportBestaende.Rows

                    If Not IsDBNull(daternewBestand("KennungBestand")) Then
                        Dim strKennungBestand As String = Convert.ToString(daternewBestand("KennungBestand"))

                        ' A row without a model ID keeps the value read from the previous row in
                        ' the comparison below; for the new row itself the null case writes 0.
                        If Not IsDBNull(daternewBestand("ModellHiebID")) Then
                            ModellHiebID = CInt(daternewBestand("ModellHiebID"))
                        End If

                        ' A stand counts as already assigned when its record, Kennung and model ID
                        ' are found, and then nothing is written for it.
                        If Not FnExistM0SerienZuordnungKennung(CShort(IdSerie), strKennungBestand, ModellHiebID) Then
                            Dim newIDBestand As Integer = ind + 1

                            If Not FnExistM0SerienZuordnungIdBestand(CShort(IdSerie), CShort(newIDBestand)) Then


                                newBestandDR = ds.Tables("M0SerienZuordnung").NewRow()

                                newBestandDR.Item("IDSerie") = IdSerie
                                newBestandDR.Item("IDBestand") = ind + 1
                                If Not IsDBNull(daternewBestand("KennungBestand")) Then
                                    newBestandDR.Item("Kennung") = daternewBestand("KennungBestand")
                                End If
                                If Not IsDBNull(daternewBestand("ModellHiebID")) Then
                                    newBestandDR.Item("ModellHiebID") = ModellHiebID
                                Else
                                    newBestandDR.Item("ModellHiebID") = 0
                                End If
                                newBestandDR.Item("FlagMitGueten") = False
                                ' For new rows the flag is set only for collection type 1 and only
                                ' if the column's sum is above zero, for example 2.5 but not 0.
                                If Erhebungsart = 1 AndAlso _
                                   CSng(daternewBestand("SummevonGueteIdAbschnitt1")) > 0 Then
                                    ' wenn es Informationen über Güteeigenschaften (wertetragende Fm) gibt, dann nur aus dieser Schnittstelle
                                    newBestandDR.Item("FlagMitGueten") = True
                                End If

                                ds.Tables("M0SerienZuordnung").Rows.Add(newBestandDR)
                                ' Saved row by row, so the existence checks for the next imported
                                ' row see this one in the database.
                                da.Update(ds, "M0SerienZuordnung")

                            Else
                                Dim vals(1) As Object
                                vals(0) = IdSerie
                                vals(1) = newIDBestand
                                ' Find requires a primary key, so the key is set on IDSerie and
                                ' IDBestand before searching for the existing row.
                                ds.Tables("M0SerienZuordnung").PrimaryKey = New DataColumn() {ds.Tables("M0SerienZuordnung").Columns(0), ds.Tables("M0SerienZuordnung").Columns(1)}
                                Dim drFind As DataRow
                                drFind = ds.Tables("M0SerienZuordnung").Rows.Find(vals)

                                drFind.BeginEdit()

                                If CSng(daternewBestand("SummevonGueteIdAbschnitt1")) > 0 Then
                                    ' wenn es Informationen über Güteeigenschaften (wertetragende Fm) gibt, dann nur aus dieser Schnittstelle
                                    drFind.Item("FlagMitGueten") = True
                                End If

                                drFind.EndEdit()
                                da.Update(ds, "M0SerienZuordnung")
                            End If

                            ' Only counts stands that were handled in this branch, so skipped
                            ' stands leave no gaps in the numbering.
                            ind += 1S
                        End If
                    End If
                Next
                '''Ende V
                da.Update(ds, "M0SerienZuordnung")
                da = Nothing
            End If

        Catch ex As Exception
            bOK = False
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            ReadImportierteBestaende = bOK
        End Try
    End Function

    ''' <summary>
    ''' Reads the text settings of the record, creates a clsHESchnittstellen for the work connection
    ''' and code group, imports the file for the selected record and then moves the import's errors
    ''' into serieErrorListen.
    ''' </summary>
    Private Sub ImportExternTextCSV(ByVal drvCurrent As DataRowView, ByVal flagCSV As Boolean)
        Dim ExterneDatei As String
        Dim shortTrennZeichen As Short
        Dim shortErhebungsart As Short
        Dim flagTextkennzeichen As Boolean = CBool(drvCurrent("ExtDatTextindikator"))
        Dim flagTitelzeile As Boolean = CBool(drvCurrent("ExtDatErsteZeileTitel"))
        Dim shortCodeGruppeID As Integer

        ' A null separator leaves the value at 0, which is passed on to the import unchanged.
        If Not drvCurrent("ExtDatTrennZeichen").Equals(System.DBNull.Value) Then   ' Art des Trennzeichens für externe Text/csv-Datei
            shortTrennZeichen = CShort(drvCurrent("ExtDatTrennZeichen"))
        End If



        If Not drvCurrent("ExterneDatei").Equals(System.DBNull.Value) Then   ' Name der Datei mit externen Daten
            ExterneDatei = CStr(drvCurrent("ExterneDatei"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: Dateiname und Pfad der externen Datei wurde nicht für die Serie angegeben.")
            Exit Sub
        End If


        If Not drvCurrent("ErhebungsArtID").Equals(System.DBNull.Value) Then   ' Art der Erhebung (Vollerhebung/Schätzverfahren) ist Modellabhängig
            shortErhebungsart = CShort(drvCurrent("ErhebungsArtID"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: ErhebungsartID der externen Datei wurde nicht für die Serie angegeben.")
            Exit Sub
        End If

        If Not drvCurrent("ExtBACodeGruppeID").Equals(System.DBNull.Value) Then
            shortCodeGruppeID = CInt(drvCurrent("ExtBACodeGruppeID"))
        Else
            MsgBox("Abbruch wegen fehlender Angabe: Die Art des Baumartencodes der externen Datei wurde nicht für die Serie angegeben.")
            Exit Sub
        End If

        Dim sImport As clsHESchnittstellen

        sImport = New clsHESchnittstellen(cnnDbWork, shortCodeGruppeID, False)

        Dim serienNR As Integer

        ' Uses the serie object's ID when it exists and otherwise the number shown in ucbSerienNr.
        If Not serie Is Nothing Then
            serienNR = serie.ID
        Else
            serienNR = Convert.ToInt32(ucbSerienNr.Value)
        End If

        ' Separator 1 always forces CSV mode, whatever the caller passed in flagCSV.
        If shortTrennZeichen = 1 Then flagCSV = True
        sImport.ImportTextdatei(ExterneDatei, shortTrennZeichen, shortErhebungsart, shortCodeGruppeID, flagTextkennzeichen, flagTitelzeile, flagCSV, serienNR)
        ' Errors are appended, and then the import object's lists are cleared so they cannot be
        ' added twice.
        serieErrorListen.GetFehlerliste.AddRange(sImport.GetHEErrorListen().GetFehlerliste)
        sImport.GetHEErrorListen.LoescheFehlerliste()
        sImport.GetHEErrorListen.LoescheHinweisliste()

    End Sub


    ''' <summary>
    ''' After a record is picked, builds a matching serie object. On the assignment tab it also
    ''' empties the work tables, rebuilds the grids and the model list, and imports the record's
    ''' data again.
    ''' </summary>
    Private Sub ucbSerienNr_AfterCloseUp(sender As Object, e As System.EventArgs) Handles ucbSerienNr.AfterCloseUp
        Dim iIDSerie As Short


        Try
            If Not serie Is Nothing Then
                serie = Nothing
            End If


            serie = New clsSerie(CInt(ucbSerienNr.Value), strSprache)

            If tabSerien.SelectedTab.Name = tabpageModellzuweisung.Name Then

                iIDSerie = Convert.ToInt16(ucbSerienNr.Value)
                ' Methoden aufrufen mit Aktualisierung der DB für Modellzuweisung
                DeleteTabelleWork("M0SerienExternSchaetzung")
                DeleteTabelleWork("M0SerienExternVoll")


                ZeigeM0SerienZuordnung(iIDSerie)
                ZeigeWorkM0SerienExternVollBA()
                ZeigeBAModelle()

                GetDataModellListe()

                ' Runs the import with the current record; that handler rebuilds the three grids
                ' again with the imported rows.
                pbtBestandImport_Click(sender, e)
            End If

            ' On the main tab the previews are hidden, because they belonged to the record shown
            ' before.
            If tabSerien.SelectedTab.Name = tabpageSerien.Name Then

                tbQuelle.Visible = False
                dgvXML.Visible = False

            End If


        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
               " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
               " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try
    End Sub

    ''' <summary>
    ''' Switching tabs refreshes the assignment data or copies the import status to the calculation
    ''' tab, but only when no edit is pending; otherwise the first tab is selected again.
    ''' </summary>
    Private Sub tabSerien_Click(sender As Object, e As EventArgs) Handles tabSerien.Click
        Dim iIDSerie As Short

        Try
            If Not flagEdit Then
                ' wenn Seriendatensatz nicht im Edit-Modus, keine Veränderung des Seriendatensatzes, keine Zwischenabfrage nötig
                If tabSerien.SelectedTab.Name = tabpageModellzuweisung.Name Then

                    iIDSerie = Convert.ToInt16(ucbSerienNr.Value)
                    ' Methoden aufrufen mit Aktualisierung der DB für Modellzuweisung

                    ZeigeM0SerienZuordnung(iIDSerie)
                    ZeigeWorkM0SerienExternVollBA()
                    ZeigeBAModelle()

                    GetDataModellListe()

                    ' The assignment tab always re-imports the record's external data, so the
                    ' grids reflect the current source file.
                    pbtBestandImport_Click(sender, e)
                End If

                If tabSerien.SelectedTab.Name = tabPageBerechnung.Name Then

                    lblInfoImportOk.Text = lblStatusImportExtern.Text
                    lblInfoImportOk.ForeColor = lblStatusImportExtern.ForeColor

                End If
            Else
                MsgBox("Seriendatensatz noch nicht abgespeichert ! Vervollständigen Sie den Seriendatensatz und speichern Sie ihn ab, bevor Sie weiterarbeiten .")
                tabSerien.SelectedTab = tabSerien.TabPages(0)
            End If

        Catch ex As Exception

            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub

    Private Sub pbtZuweisen_Click(sender As Object, e As EventArgs) Handles pbtZuweisen.Click
        ModellZuweisenCombo()
    End Sub

    ''' <summary>
    ''' Writes the model number typed or picked in ucbModell into column index 3 (ModellHiebID) of
    ''' every selected assignment row and enables saving. Example: model 12 and three selected rows
    ''' set 12 in all three.
    ''' </summary>
    Private Sub ModellZuweisenCombo()
        Dim iModellID As Integer = -1

        Try
            If Not ucbModell.Text Is Nothing AndAlso Not ucbModell.Text Is String.Empty Then
                ' Text that is not a number raises here and the Catch reports it; an empty text
                ' leaves the value at -1, and then nothing is assigned.
                iModellID = Convert.ToInt32(ucbModell.Text)
            End If


            If iModellID >= 0 Then ' Variable initialisiert?
                Dim rowsSelected As Integer
                Dim Row As Integer
                Dim rY As Integer

                rowsSelected = dgvMozu.Rows.GetRowCount(DataGridViewElementStates.Selected)

                If rowsSelected > 0 Then
                    ' SelectedRows is read by position from 0 to the count minus one, and each
                    ' entry gives the real grid row index.
                    For Row = 0 To (rowsSelected - 1)
                        rY = dgvMozu.SelectedRows(Row).Index
                        dgvMozu.Rows(rY).Cells(3).Value = iModellID
                    Next
                End If
                pbtZuordnungSpeichern.Enabled = True
                iModellID = -1
            End If
        Catch ex As Exception

            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
               " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
               " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub

    Private Sub ModellZuweisen()
        Dim iModellID As Integer = -1

        Try

            If iModellID >= 0 Then ' Variable initialisiert?
                Dim rowsSelected As Integer
                Dim Row As Integer
                Dim rY As Integer

                rowsSelected = dgvMozu.Rows.GetRowCount(DataGridViewElementStates.Selected)

                If rowsSelected > 0 Then
                    For Row = 0 To (rowsSelected - 1)
                        rY = dgvMozu.SelectedRows(Row).Index
                        dgvMozu.Rows(rY).Cells(3).Value = iModellID
                    Next
                End If
                pbtZuordnungSpeichern.Enabled = True
                iModellID = -1
            End If
        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub


    ''' <summary>
    ''' Returns the distinct pairs of KennungBestand and BaumartID from M0SerienExternVoll in the
    ''' work database; rows (B1,3), (B1,3), (B1,5) give (B1,3) and (B1,5).
    ''' </summary>
    Private Function GetDataBaumartenExternVoll() As DataTable
        Dim sqlstring As String
        Dim da As OleDbDataAdapter = Nothing
        Dim dt As DataTable = Nothing

        Try
            sqlstring = "SELECT M0SerienExternVoll.KennungBestand, M0SerienExternVoll.BaumartID " & _
                        "FROM M0SerienExternVoll " & _
                        "GROUP BY M0SerienExternVoll.KennungBestand, M0SerienExternVoll.BaumartID " & _
                        "ORDER BY M0SerienExternVoll.KennungBestand, M0SerienExternVoll.BaumartID;"
            ' userDBConnection1 is the connection formSerien_Load assigns to cnnDbWork, which is
            ' the one passed to the import, so this reads the same database the import was given.
            da = New OleDbDataAdapter(sqlstring, userDBConnection1)
            Dim cmd As OleDbCommand = New OleDbCommand(sqlstring, userDBConnection1)
            da.SelectCommand = cmd
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dt = New DataTable
            If userDBConnection1.State = ConnectionState.Closed Then userDBConnection1.Open()
            da.Fill(dt)
        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            GetDataBaumartenExternVoll = dt
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataBaumartenExternVoll, but for the table M0SerienExternSchaetzung, which is
    ''' used for collection type 3.
    ''' </summary>
    Private Function GetDataBaumartenExternSchaetzung() As DataTable
        Dim sqlstring As String
        Dim da As OleDbDataAdapter
        Dim dt As DataTable = Nothing

        Try
            sqlstring = "SELECT M0SerienExternSchaetzung.KennungBestand, M0SerienExternSchaetzung.BaumartID " & _
                        "FROM M0SerienExternSchaetzung " & _
                        "GROUP BY M0SerienExternSchaetzung.KennungBestand, M0SerienExternSchaetzung.BaumartID " & _
                        "ORDER BY M0SerienExternSchaetzung.KennungBestand, M0SerienExternSchaetzung.BaumartID;"
            da = New OleDbDataAdapter(sqlstring, userDBConnection1)
            Dim cmd As OleDbCommand = New OleDbCommand(sqlstring, userDBConnection1)
            da.SelectCommand = cmd
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dt = New DataTable
            If userDBConnection1.State = ConnectionState.Closed Then userDBConnection1.Open()
            da.Fill(dt)
        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        Finally
            GetDataBaumartenExternSchaetzung = dt
        End Try

    End Function

    ''' <summary>
    ''' Shows the imported stand and species pairs for the record's collection type and enables the
    ''' calculation buttons only if there is at least one pair.
    ''' </summary>
    Private Sub ZeigeWorkM0SerienExternVollBA()
        Dim bsBaumarten As New BindingSource
        Dim Erhebungsart As Short

        Erhebungsart = CShort(CType(BindingSourceSerie.Current, DataRowView)("ErhebungsartID"))

        Select Case Erhebungsart
            Case 1
                dtBAExtern = GetDataBaumartenExternVoll()
            Case 3
                dtBAExtern = GetDataBaumartenExternSchaetzung()
        End Select

        dtBaumart = GetTableBaumartName()

        ' No imported rows means there is nothing to calculate, so both calculation buttons are
        ' disabled and the red status label is shown.
        If dtBAExtern Is Nothing OrElse dtBAExtern.Rows.Count = 0 Then
            dgvBAVoll.DataSource = Nothing
            lblStatusImportExtern.ForeColor = Color.Red
            lblStatusImportExtern.Visible = True
            btnBerechnungM.Enabled = False
            pbtBerechnung.Enabled = False
        Else
            lblStatusImportExtern.Visible = False
            btnBerechnungM.Enabled = True
            pbtBerechnung.Enabled = True
            bsBaumarten.DataSource = dtBAExtern
            dgvBAVoll.Columns.Clear()
            dgvBAVoll.DataSource = bsBaumarten


            dgvBAVoll.Columns.Remove("KennungBestand")
            Dim BestandCol As New DataGridViewTextBoxColumn
            With BestandCol
                .DataPropertyName = "KennungBestand"
                .HeaderText = "Kennung Bestand"
                .DisplayIndex = 0
                .Width = 130
                With .DefaultCellStyle
                    .Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
                .Visible = True
            End With

            dgvBAVoll.Columns.Add(BestandCol)

            dgvBAVoll.Columns.Remove("BaumartID")
            ' A combo box column maps BaumartID to its name through IdBa and Germ of dtBaumart;
            ' DisplayStyle Nothing shows the name as plain text without a drop-down button.
            Dim BA As New DataGridViewComboBoxColumn
            With BA
                .DataPropertyName = "BaumartID"
                .HeaderText = "Art"
                .DisplayIndex = 1
                .Width = 70
                With .DefaultCellStyle
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With
                .DataSource = dtBaumart
                .ValueMember = "IdBa"
                .DisplayMember = "Germ"
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                .ReadOnly = True
                .Visible = True
            End With
            dgvBAVoll.Columns.Add(BA)
        End If

    End Sub


    Private Sub ZeigeBAModelle()
        ' Baumarten und Daten für die Modellhieb zeigen
        Dim BindingSourceBaumartenModelle As New BindingSource
        Dim IDSerie As Integer

        Try
            IDSerie = CInt(CType(BindingSourceSerie.Current, DataRowView)("IDSerie"))
            dtBAModelle = GetDataBaumartenModelle(IDSerie, False)  'grundsätzlich uneingeschränkte Baumartenliste

            If dtBAModelle Is Nothing Then
                dgvBAModelle.DataSource = Nothing
            Else

                BindingSourceBaumartenModelle.DataSource = dtBAModelle
                dgvBAModelle.Columns.Clear()
                dgvBAModelle.DataSource = BindingSourceBaumartenModelle
                dgvBAModelle.Columns.Remove("ModellKennung")
                Dim MKCol As New DataGridViewTextBoxColumn
                With MKCol
                    .DataPropertyName = "ModellKennung"
                    .HeaderText = "Modellkennung"
                    .DisplayIndex = 0
                    .Width = 130
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With

                    .Visible = True
                End With

                dgvBAModelle.Columns.Add(MKCol)

                dgvBAModelle.Columns.Remove("IDHieb")
                Dim HBID As New DataGridViewTextBoxColumn
                With HBID
                    .DataPropertyName = "IDHieb"
                    .HeaderText = "HiebID"
                    .DisplayIndex = 1
                    .Width = 60
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .ReadOnly = True
                    .Visible = True
                End With

                dgvBAModelle.Columns.Add(HBID)

                dgvBAModelle.Columns.Remove("IDBa")
                Dim BA As New DataGridViewTextBoxColumn
                With BA
                    .DataPropertyName = "IDBa"
                    .HeaderText = "ArtID"
                    .DisplayIndex = 2
                    .Width = 35
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With

                    .Visible = True
                End With

                dgvBAModelle.Columns.Add(BA)

                dgvBAModelle.Columns.Remove("Germ")
                Dim Baumart As New DataGridViewTextBoxColumn

                With Baumart
                    .DataPropertyName = "Germ"
                    .HeaderText = "Baumart"
                    .DisplayIndex = 3
                    .Width = 60
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With
                    .ReadOnly = True
                    .Visible = True
                End With

                dgvBAModelle.Columns.Add(Baumart)

            End If

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                   " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                   " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
        End Try

    End Sub

    ''' <summary>
    ''' Saves the changed assignment rows, marks them as accepted so they are not sent again, and
    ''' then reloads both grids from the database.
    ''' </summary>
    Private Sub pbtZuordnungSpeichern_Click(sender As Object, e As EventArgs) Handles pbtZuordnungSpeichern.Click
        Dim dtchanges As DataTable

        If Not dtModellzuweisung Is Nothing Then

            Try
                ' Moving the position and calling EndEdit commit a cell edit that is still
                ' pending, so GetChanges includes it.
                bsMozu.MoveFirst()
                bsMozu.EndEdit()
                dtchanges = dtModellzuweisung.GetChanges
                ' GetChanges returns Nothing when no row changed, and then nothing is written.
                If Not dtchanges Is Nothing Then
                    SetDataModellzuweisung(dtchanges)
                    ' Merging and accepting marks the saved rows as unchanged in
                    ' dtModellzuweisung.
                    dtModellzuweisung.Merge(dtchanges)
                    dtModellzuweisung.AcceptChanges()
                    pbtZuordnungSpeichern.Enabled = False
                End If
            Catch ex As Exception
                MsgBox(Now.ToLongTimeString & " - Fehler !" & vbCrLf & " Meldung: " & ex.Message & vbCrLf & " Quelle:" & vbTab & ex.Source & vbCrLf & _
                       " Methode:" & vbTab & ex.TargetSite.ToString & vbCrLf & " Stack:" & vbCrLf & _
                       " Fehler" & ex.StackTrace.ToString & vbCrLf & "------------------------------")
            End Try
        Else
            MsgBox("Speichern nicht möglich.")
        End If
        ' Reloads even when saving was not possible, so the grid shows what is stored in the
        ' database.
        ZeigeM0SerienZuordnung(Convert.ToInt16(ucbSerienNr.Value))
        ZeigeBAModelle()

    End Sub

    Private Sub dgvMozu_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvMozu.CellValueChanged
        ' Commits a cell edit as soon as its value changes, so the bound row holds the new value
        ' before saving.
        dgvMozu.EndEdit()
    End Sub

    ''' <summary>
    ''' Deleting a row in the grid is a change to save, so the save button is enabled.
    ''' </summary>
    Private Sub dgvMozu_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgvMozu.RowsRemoved
        pbtZuordnungSpeichern.Enabled = True
    End Sub

    Private Sub pbtFehlerliste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmError As formError

        frmError = New formError

        frmError.Text = "Fehler- und Hinweisliste"
        frmError.ShowDialog()

    End Sub

    Public Sub SchreibeModellHiebIDinM0SerienExtern()

    End Sub

    ''' <summary>
    ''' Runs the calculation and, if a serie object exists, opens the result report for that record
    ''' as a child window of form1HE.
    ''' </summary>
    Private Sub pbtBerechnung_Click(sender As Object, e As EventArgs) Handles pbtBerechnung.Click
        tbFehlerListe.Clear()
        tbHinweisListe.Clear()
        StartSerienberechnung()

        Dim B1Q4Charten As New formReport
        B1Q4Charten.MdiParent = My.Forms.form1HE
        B1Q4Charten.Text = "Berichte"

        Dim HiebIDListe As New ArrayList

        If Not serie Is Nothing Then
            GetSerienHiebIdListe(serie.ID)
            B1Q4Charten.IdSerie = serie.ID
            B1Q4Charten.FlagSerie = True
            B1Q4Charten.ReportTyp = clsGlobal.enuReportTyp.SerieErgebnis
            B1Q4Charten.Show()
        End If
    End Sub

    Private Sub btnBerechnungM_Click(sender As Object, e As EventArgs) Handles btnBerechnungM.Click
        tabSerien.SelectedTab = tabPageBerechnung
    End Sub

    ''' <summary>
    ''' Copies the current Serien row into the serie object, clears old messages and runs its
    ''' calculation; the messages it produces are collected into serieErrorListen.
    ''' </summary>
    Public Sub StartSerienberechnung()
        Dim drv As DataRowView

        If serie Is Nothing Then
            MsgBox("Abbruch: Seriendatensatz - Angaben der externen Datenquelle der Serie fehlerhaft oder nicht im Zugriff. Wählen Sie die Seriennummer nochmals mittels der Auswahliste aus, um die Serienauswahl erneut zu setzen")
            Exit Sub
        End If

        drv = CType(BindingSourceSerie.Current, System.Data.DataRowView)

        Cursor.Current = Cursors.WaitCursor

        Try
            ' ErhebungsartID, IDHerkunft, ExterneDatei, ExterneDateiTyp and ExtBACodeGruppeID are
            ' required: a null in any of them raises InvalidCastException and stops the run with
            ' the "unvollständig" message.
            serie.ErhebungsArt = CType(drv.Item("ErhebungsartID"), Short)
            serie.IDHerkunft = CType(drv.Item("IDHerkunft"), Integer)
            serie.DateiName = CStr(drv.Item("ExterneDatei"))
            ' Separator, table name and description may be null and are then left as they are in
            ' the serie object.
            If Not drv.Item("ExtDatTrennZeichen").Equals(System.DBNull.Value) Then
                serie.TrennZeichen = CType(drv.Item("ExtDatTrennZeichen"), Short)
            End If
            serie.Textindikator = CBool(drv.Item("ExtDatTextindikator"))
            serie.ErsteZeileIstTitel = CBool(drv.Item("ExtDatErsteZeileTitel"))

            If Not drv.Item("ExterneTabelle").Equals(System.DBNull.Value) Then   ' Tabelle Name
                serie.DatenbankTabellenName = CStr(drv.Item("ExterneTabelle"))
            End If

            serie.DateiTyp = CType(drv.Item("ExterneDateiTyp"), Short)
            serie.BaumartCodeGruppe = CType(drv.Item("ExtBACodeGruppeID"), Short)

            If Not drv.Item("Beschreibung").Equals(System.DBNull.Value) Then
                serie.Beschreibung = CStr(drv.Item("Beschreibung"))
            End If
            ' Only collection type 1 counts as Vollerhebung; any other value gives False.
            serie.Vollerhebung = (serie.ErhebungsArt = 1)

        Catch exi As InvalidCastException
            MsgBox("Abbruch: Seriendatensatz - Angaben der externen Datenquelle der Serie unvollständig")
            Exit Sub
        Catch exc As Exception
            MsgBox("Abbruch: Seriendatensatz - Angaben der externen Datenquelle der Serie fehlerhaft oder nicht im Zugriff. Wählen Sie die Seriennummer nochmals mittels der Auswahliste aus, um die Serienauswahl erneut zu setzen")
            FehlerAusgabe(exc, False)
            Exit Sub

        Finally
            Cursor.Current = Cursors.Default
        End Try


        tbStatus.Text = "Berechnungsstart Serie - " & Now.ToLongTimeString & vbNewLine
        ' vorhandene Fehler und Hinweislisten löschen
        serie.LoescheFehlerliste()
        serie.LoescheHinweisliste()

        serieErrorListen.LoescheFehlerliste()
        serieErrorListen.LoescheHinweisliste()

        ' Lets the start time in tbStatus be painted before the long calculation blocks the form.
        Application.DoEvents()

        Dim IsSerienHiebeLoeschen As Boolean
        IsSerienHiebeLoeschen = Me.cbxSerienHiebeLöschen.Checked

        Try
            ' The checkbox decides whether the record's existing hiebe are deleted before the
            ' calculation.
            serie.StartBerechnung(IsSerienHiebeLoeschen)
            ' serie_BestandBerechnet clears serie's lists after each stand, so this copies only
            ' the messages left after the last stand.
            serieErrorListen.GetFehlerliste.AddRange(serie.GetFehlerliste)
            serieErrorListen.GetHinweisliste.AddRange(serie.GetHinweisliste)
        Catch exc As Exception
            FehlerAusgabe(exc, True)
        Finally
            tbStatus.Text = tbStatus.Text & "Berechnungsende - " & Now.ToLongTimeString & vbNewLine
            Cursor.Current = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Drops any pending edit before the list opens, so switching records does not carry
    ''' half-edited values to the database.
    ''' </summary>
    Private Sub ucbSerienNr_BeforeDropDown(sender As Object, e As CancelEventArgs) Handles ucbSerienNr.BeforeDropDown
        BindingSourceSerie.CancelEdit()
    End Sub

    ''' <summary>
    ''' Reports one calculated stand: adds a status line with its error count, copies serie's errors
    ''' and hints into the text boxes and then clears serie's lists so the next stand starts empty.
    ''' </summary>
    Private Sub serie_BestandBerechnet(sender As Object, e As BestandBerechnetEventArgs) Handles serie.BestandBerechnet

        ' Example: 0 errors gives "B1 ( 0 Fehler)", while 2 errors add the note that the
        ' calculation for that stand was stopped.
        If e.Fehleranzahl <= 0 Then
            tbStatus.Text = tbStatus.Text & e.KennungAktuellerBestand & " ( " & e.Fehleranzahl & " Fehler)" & vbNewLine
        Else
            tbStatus.Text = tbStatus.Text & e.KennungAktuellerBestand & " ( " & e.Fehleranzahl & " Fehler -> Berechnung abbgebrochen)" & vbNewLine
        End If
        If e.Fehleranzahl > 0 Then
            For Each strFehler As String In serie.GetFehlerliste
                tbFehlerListe.AppendText(vbTab & strFehler.ToString & vbCrLf)
            Next
            tbFehlerListe.Text = tbFehlerListe.Text & e.KennungAktuellerBestand & vbCrLf & vbCrLf
        End If

        For Each strHinweis As String In serie.GetHinweisliste
            tbHinweisListe.AppendText(vbTab & strHinweis.ToString & vbCrLf)
        Next
        tbHinweisListe.Text = tbHinweisListe.Text & e.KennungAktuellerBestand & vbCrLf & vbCrLf

        serie.LoescheFehlerliste()
        serie.LoescheHinweisliste()

    End Sub

    ''' <summary>
    ''' Writes a start line for each stand into both boxes, so the messages that follow can be
    ''' matched to that stand.
    ''' </summary>
    Private Sub serie_BestandBerechnungsStart(sender As Object, e As BestandBerechnungsSTARTEventArgs) Handles serie.BestandBerechnungsSTART
        tbFehlerListe.Text = tbFehlerListe.Text & "Start Berechnung, Bestand=  " & e.KennungAktuellerBestand & vbCrLf
        tbHinweisListe.Text = tbHinweisListe.Text & "Start Berechnung, Bestand=  " & e.KennungAktuellerBestand & vbCrLf
    End Sub

    ''' <summary>
    ''' Checks the source fields in a fixed order and stops at the first failure, so only one
    ''' message is shown. For example, an empty path reports only the missing file name even if the
    ''' type is also empty.
    ''' </summary>
    Private Function SerienAngabenOK() As Boolean
        Dim bOK As Boolean = True

        If String.IsNullOrEmpty(tbExterneDatei.Text) Then
            bOK = False
            MsgBox("Fehler: Dateiname der externen Dateiquelle nicht angegeben.")
        ElseIf Not File.Exists(tbExterneDatei.Text) Then
            bOK = False
            MsgBox("Fehler: Dateiname der externen Dateiquelle - Datei existiert nicht oder kann nicht gefunden werden.")
        ElseIf String.IsNullOrEmpty(cbxErhebungsart.Text) Then
            bOK = False
            MsgBox("Fehler: Erhebungsart der externen Daten nicht angegeben.")
        ElseIf String.IsNullOrEmpty(cbxFileType.Text) Then
            bOK = False
            MsgBox("Fehler: Dateityp der externen Daten nicht angegeben.")
        ElseIf cbxFileType.Text = "Textdatei" AndAlso String.IsNullOrEmpty(cbxSeperator.Text) Then
            bOK = False
            MsgBox("Fehler: Bei Dateityp Textdatei bitte Trennzeichen festlegen.")
        End If

        Return bOK

    End Function

    ''' <summary>
    ''' Marks every key except 0-9, keypad 0-9 and Backspace as not a number, so KeyPress can block
    ''' it; Shift blocks even digits. "5" passes, "A" and Shift+5 are blocked. Up or Down opens the
    ''' list.
    ''' </summary>
    Private Sub ucbSerienNr_KeyDown(sender As Object, e As KeyEventArgs) Handles ucbSerienNr.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If Control.ModifierKeys = Keys.Shift Then
            nonNumberEntered = True
        End If
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up) And Not ucbSerienNr.IsDroppedDown Then
            ucbSerienNr.ToggleDropdown()
        End If
    End Sub

    Private Sub ucbSerienNr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ucbSerienNr.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
        ' Any key in the number box also drops a pending row edit.
        BindingSourceSerie.CancelEdit()
    End Sub

    ''' <summary>
    ''' Cancels the pending edit again after each key is released, as in KeyPress.
    ''' </summary>
    Private Sub ucbSerienNr_KeyUp(sender As Object, e As KeyEventArgs) Handles ucbSerienNr.KeyUp
        BindingSourceSerie.CancelEdit()
    End Sub

End Class
