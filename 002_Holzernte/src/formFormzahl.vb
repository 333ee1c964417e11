' Lets the user view and edit sample-tree measurements (species, BHD, D7, height, weight) and
' recompute each tree's form number and the per-species form levels. OnLoad fills the shared
' DataSet through an adapter with generated update commands, then the Load handler builds both
' grids. Edits in the tree grid enable Save and Cancel, and Save writes them back through that
' same adapter. The calculation button runs the shared chain Formigkeitstufen → Formzahlberechnung
' → RechneFormigkeitBaum, which writes results into the database, and then reloads both grids. The
' shared helpers use clsGlobal.cnnDbHieb, which the Load handler points at the adapter's
' connection; they open it when closed and close it after filling.
Imports System.Windows.Forms

Public Class formFormzahl
    ''' <summary>
    ''' Adapter for the editable tree grid; its generated commands are what pbtSave_Click uses, and
    ''' it is replaced each time GetDataFormzahl runs.
    ''' </summary>
    Private daFormzahl As OleDb.OleDbDataAdapter = Nothing
    Private daBaumart As OleDb.OleDbDataAdapter = Nothing
    Private dtBA As DataTable = Nothing
    Private dtForm As DataTable = Nothing
    Private dtFormID As DataTable = Nothing
    Private dtFStufe As DataTable = Nothing
    ''' <summary>
    ''' Holds the single table IniM0FormigkeitBaum; both grid builders test it, so it must be filled
    ''' before either runs.
    ''' </summary>
    Private ds As DataSet = Nothing
    ''' <summary>
    ''' Bound to dgvFormzahl; reassigning its DataSource in GetDataFormzahl is enough to show
    ''' reloaded rows without rebuilding the columns.
    ''' </summary>
    Private BindingSourceFormzahl As New BindingSource
    Private BindingSourceBaumart As New BindingSource
    Private BindingSourceFormzahlID As New BindingSource
    Private BindingSourceFStufe As New BindingSource

    ''' <summary>
    ''' Builds a fresh adapter and DataSet on every call, so any unsaved edits in the old DataSet
    ''' are discarded.
    ''' </summary>
    Private Sub GetDataFormzahl()
        Dim strSelect As String
        strSelect = "SELECT IDBa, BHD, D7, H, Gewicht, " & _
                    "IDFormigkeit, FormigkeitZahl " & _
                    "FROM IniM0FormigkeitBaum " & _
                    "ORDER BY IDBa, BHD, D7, H"
        daFormzahl = New OleDb.OleDbDataAdapter(strSelect, clsDB.DBConnection1)
        ' The command builder generates INSERT/UPDATE/DELETE for daFormzahl from the select;
        ' without it the Update in pbtSave_Click cannot write changes.
        Dim commandBuilder As New OleDb.OleDbCommandBuilder(daFormzahl)
        ds = New DataSet
        If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
        daFormzahl.Fill(ds, "IniM0FormigkeitBaum")
        Me.BindingSourceFormzahl.DataSource = ds.Tables("IniM0FormigkeitBaum")
    End Sub
    ''' <summary>
    ''' The DataSet is filled before MyBase.OnLoad raises Load, so formFormzahl_Load can build grids
    ''' that depend on ds.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        GetDataFormzahl()
        MyBase.OnLoad(e)
    End Sub
    Private Sub formFormzahl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Height = 593
        Width = 722
        Me.WindowState = FormWindowState.Maximized
        ' Points the shared connection used by the Shared helpers at the same connection the
        ' adapter uses.
        clsGlobal.cnnDbHieb = clsDB.DBConnection1
        clsGlobal.cnnDbWork = clsDB.UserDBConnection1
        Call ZeigeFormigkeitBaum()
        Call ZeigeFormigkeitStufe()
        ' Disabled after both grids are built, so the form starts with no pending changes even if
        ' building them raised change events.
        Me.pbtSave.Enabled = False
    End Sub

    Private Sub pbtEnde_Click(sender As Object, e As EventArgs) Handles pbtEnde.Click
        ' Turns the menu entry on form1HE back on before this form closes.
        form1HE.FormigkeitErmittelnToolStripMenuItem.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the per-species level summary joined with species and form names and shows it
    ''' read-only in dgvIniFStufe; the emptiness check looks at the tree table in ds, not at
    ''' dtFStufe.
    ''' </summary>
    Private Sub ZeigeFormigkeitStufe()
        Dim strSelect As String = Nothing
        strSelect = "SELECT Def1BaZuordnung.Germ AS [Baumart], " & _
                    "IniM0FormigkeitStufe.Anzahl, " & _
                    "IniM0FormigkeitStufe.mBHD, " & _
                    "DefM2Formigkeit.Germ AS Formigkeit, " & _
                    "IniM0FormigkeitStufe.FormigkeitID " & _
                    "FROM DefM2Formigkeit INNER JOIN (Def1BaZuordnung " & _
                    "INNER JOIN IniM0FormigkeitStufe " & _
                    "ON Def1BaZuordnung.IDBa = IniM0FormigkeitStufe.IDBa) " & _
                    "ON DefM2Formigkeit.IDForm = " & _
                    "IniM0FormigkeitStufe.FormigkeitID " & _
                    "ORDER BY IniM0FormigkeitStufe.IDBa;"
        ' GetDataTableFromDbHieb closes the shared connection after filling, so the connection is
        ' closed when this returns.
        dtFStufe = GetDataTableFromDbHieb(strSelect)
        If ds.Tables("IniM0FormigkeitBaum") Is Nothing Then
            dgvIniFStufe.DataSource = Nothing
            Exit Sub
        End If

        BindingSourceFStufe.DataSource = dtFStufe
        dgvIniFStufe.DataSource = BindingSourceFStufe
        ' Removes the columns the grid generated from the bound table; the columns added below
        ' take their place and bind by DataPropertyName.
        dgvIniFStufe.Columns.Clear()
        dgvIniFStufe.Refresh()

        Dim colBaumart As New DataGridViewTextBoxColumn
        With colBaumart
            .DataPropertyName = "Baumart"
            .HeaderText = "Baumart"
            .DisplayIndex = 0
            .Width = 80
        End With
        With colBaumart
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = True
            .ReadOnly = True
            .DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        End With
        dgvIniFStufe.Columns.Add(colBaumart)

        Dim colmBHD As New DataGridViewTextBoxColumn
        With colmBHD
            .DataPropertyName = "mBHD"
            .HeaderText = "mBHD [cm]"
            .DisplayIndex = 1
            .Width = 90
        End With
        With colmBHD
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ReadOnly = True
            .Visible = True
            .DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        End With
        dgvIniFStufe.Columns.Add(colmBHD)
        Dim colAnzahl As New DataGridViewTextBoxColumn
        With colAnzahl
            .DataPropertyName = "Anzahl"
            .HeaderText = "Anzahl Probebäume"
            .DisplayIndex = 2
            .Width = 130
        End With
        With colAnzahl
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ReadOnly = True
            .Visible = True
            .DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        End With
        dgvIniFStufe.Columns.Add(colAnzahl)
        Dim colForm As New DataGridViewTextBoxColumn
        With colForm
            .DataPropertyName = "Formigkeit"
            .HeaderText = "Formigkeit"
            .DisplayIndex = 3
            .Width = 120
        End With
        With colForm
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = True
            .ReadOnly = True
            .DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        End With
        dgvIniFStufe.Columns.Add(colForm)
        Dim colFormID As New DataGridViewTextBoxColumn
        With colFormID
            .DataPropertyName = "FormigkeitID"
            .HeaderText = "ID"
            .DisplayIndex = 4
            .Width = 40
        End With
        With colFormID
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = True
            .ReadOnly = True
            .DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        End With
        dgvIniFStufe.Columns.Add(colFormID)
    End Sub

    ''' <summary>
    ''' Binds the tree grid and replaces each generated column, removed by name, with a configured
    ''' one. Species and form are shown as combo columns that translate IDs into the Germ text of
    ''' the lookup tables. Any exception, including a column name missing from the table, is
    ''' reported by message box and leaves the grid partly configured.
    ''' </summary>
    Private Sub ZeigeFormigkeitBaum()
        Dim strSelect As String = Nothing
        Dim strBAintern As String = Nothing
        Try
            strSelect = "SELECT IDForm, Germ FROM DefM2Formigkeit ORDER BY IDForm;"
            strBAintern = "SELECT IDBa, Germ FROM Def1BaZuordnung ORDER BY IDBa;"
            ' Lookup tables for the two combo columns; their rows must cover every IDFormigkeit
            ' and IDBa value in the tree table for the cells to show text.
            dtFormID = GetDataTableFromDbHieb(strSelect)
            dtBA = GetDataTableFromDbHieb(strBAintern)
            If ds.Tables("IniM0FormigkeitBaum") Is Nothing Then
                dgvFormzahl.DataSource = Nothing
                Exit Sub
            End If
            BindingSourceFormzahlID.DataSource = dtFormID
            BindingSourceBaumart.DataSource = dtBA
            dgvFormzahl.Columns.Clear()
            Me.pbtSave.Enabled = False
            dgvFormzahl.DataSource = BindingSourceFormzahl

            ' DataGridViewColumnCollection.Remove by name throws when the column does not exist,
            ' so the select in GetDataFormzahl must keep these column names.
            dgvFormzahl.Columns.Remove("IDBa")
            Dim colBA As New DataGridViewComboBoxColumn
            ' The list of the binding source serves as item source; ValueMember IDBa is stored in
            ' the row and DisplayMember Germ is shown.
            colBA.DataSource = BindingSourceBaumart.List
            colBA.DataPropertyName = "IDBa"
            colBA.ValueMember = "IDBa"
            colBA.DisplayMember = "Germ"
            colBA.HeaderText = "Baumart"
            colBA.DisplayIndex = 0
            colBA.Width = 80
            colBA.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colBA.Visible = True
            dgvFormzahl.Columns.Add(colBA)

            dgvFormzahl.Columns.Remove("BHD")
            Dim colBHD As New DataGridViewTextBoxColumn
            colBHD.DataPropertyName = "BHD"
            colBHD.HeaderText = "BHD [cm]"
            colBHD.DisplayIndex = 1
            colBHD.Width = 50
            colBHD.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colBHD.Visible = True
            dgvFormzahl.Columns.Add(colBHD)

            dgvFormzahl.Columns.Remove("D7")
            Dim colD7 As New DataGridViewTextBoxColumn
            colD7.DataPropertyName = "D7"
            colD7.HeaderText = "D7 [cm]"
            colD7.DisplayIndex = 2
            colD7.Width = 40
            colD7.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colD7.Visible = True
            dgvFormzahl.Columns.Add(colD7)

            dgvFormzahl.Columns.Remove("H")
            Dim colH As New DataGridViewTextBoxColumn
            colH.DataPropertyName = "H"
            colH.HeaderText = "Höhe [m]"
            colH.DisplayIndex = 3
            colH.Width = 50
            colH.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colH.Visible = True
            dgvFormzahl.Columns.Add(colH)

            dgvFormzahl.Columns.Remove("Gewicht")
            Dim colGewicht As New DataGridViewTextBoxColumn
            colGewicht.DataPropertyName = "Gewicht"
            colGewicht.HeaderText = "Gewicht (Anzahl)"
            colGewicht.DisplayIndex = 4
            colGewicht.Width = 50
            colGewicht.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colGewicht.Visible = True
            dgvFormzahl.Columns.Add(colGewicht)

            dgvFormzahl.Columns.Remove("IDFormigkeit")
            Dim colIDFormigkeit As New DataGridViewComboBoxColumn
            colIDFormigkeit.DataSource = BindingSourceFormzahlID.List
            colIDFormigkeit.DataPropertyName = "IDFormigkeit"
            colIDFormigkeit.ValueMember = "IDForm"
            colIDFormigkeit.DisplayMember = "Germ"
            colIDFormigkeit.HeaderText = "Formigkeit"
            colIDFormigkeit.DisplayIndex = 5
            colIDFormigkeit.Width = 120
            colIDFormigkeit.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colIDFormigkeit.Visible = True
            ' Form ID and form number are results of the calculation, so these two columns are
            ' read-only and shaded like the summary grid.
            colIDFormigkeit.ReadOnly = True
            colIDFormigkeit.DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
            dgvFormzahl.Columns.Add(colIDFormigkeit)

            dgvFormzahl.Columns.Remove("FormigkeitZahl")
            Dim colFormZahl As New DataGridViewTextBoxColumn
            colFormZahl.DataPropertyName = "FormigkeitZahl"
            colFormZahl.HeaderText = "FormigkeitZahl"
            colFormZahl.DisplayIndex = 6
            colFormZahl.Width = 80
            colFormZahl.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colFormZahl.ReadOnly = True
            colFormZahl.Visible = True
            colFormZahl.DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
            ' Shows four decimals, so a stored 0.45678 appears as 0.4568.
            colFormZahl.DefaultCellStyle.Format = "0.0000"
            dgvFormzahl.Columns.Add(colFormZahl)
        Catch ex As Exception
            MsgBox("Fehler Routine formFormzahl.ZeigeFormigkeitBaum:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the shared connection if it is closed, fills a new table with every tree row including
    ''' EingabeDatum, sorted by species, BHD, D7 and H, and closes the connection. Returns Nothing
    ''' if the connection is not open after the open attempt.
    ''' </summary>
    Public Shared Function GetDataM0FormigkeitBaum() As DataTable
        'returns complete table with one rekord from about netHieb.IniM0FormigkeitBaum
        Dim tblIniM0FormigkeitBaum As DataTable = Nothing
        Dim strSelect As String = "SELECT IDBa, BHD, D7, H, Gewicht, " & _
                                  "EingabeDatum, IDFormigkeit, FormigkeitZahl " & _
                                  "FROM IniM0FormigkeitBaum " & _
                                  "ORDER BY IDBa, BHD, D7, H"
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If
        'commandbuilder doesnot work on parametrized commands (with ?)
        Dim command As New OleDb.OleDbCommand(strSelect, clsGlobal.cnnDbHieb) 'Versuche Kommando 
        Dim dataAdapt As New OleDb.OleDbDataAdapter(command)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tblIniM0FormigkeitBaum = New DataTable
            dataAdapt.Fill(tblIniM0FormigkeitBaum)
            clsGlobal.cnnDbHieb.Close()
        End If
        Return tblIniM0FormigkeitBaum
    End Function
    ''' <summary>
    ''' Runs any select on the shared connection and returns the rows, or Nothing when the
    ''' connection is not open. It closes the connection afterwards even if it was open before the
    ''' call.
    ''' </summary>
    Public Shared Function GetDataTableFromDbHieb(ByVal sql As String) As DataTable
        'executes command in index sql as data and returns a datatable or nothing from database netHieb
        'tables defined for this function corresponds with the 1 table query in this db
        Dim tbl As DataTable = Nothing
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Dim command As New OleDb.OleDbCommand(sql, clsGlobal.cnnDbHieb) 'Versuche Kommando 
        'auszuführen (kann gescheitert sein, weil temporär keine DB-Verbindung besteht)
        Dim dataAdapt As New OleDb.OleDbDataAdapter(command)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            tbl = New DataTable
            dataAdapt.Fill(tbl)
            clsGlobal.cnnDbHieb.Close()
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Computes one tree's form class and form number through the shaft component. Results come
    ''' back through the ByRef parameters: -1 for both when SetSchaft reports an error, and the
    ''' caller's values unchanged when the component cannot be obtained.
    ''' </summary>
    Public Shared Sub RechneFormigkeitBaum(ByVal intBA As Integer, ByVal sngBhd_cm As Single, ByVal sngD7_cm As Single, ByVal sngH_m As Single, ByRef intIDForm As Integer, ByRef sngFormZahl As Single)
        'ermittelt für eine Einzelbaumdatensatz den Formigkeitswert und die übergeordnete Formigkeit
        Dim intBaFormigkeit As Integer, intBaSchaftform As Integer, intError As Integer
        Dim sngBhdHoehe As Single, sngD7Hoehe As Single
        Try
            intBaFormigkeit = clsDB.FnGetBaumartFormigkeit(CShort(intBA))
            intBaSchaftform = clsDB.FnGetBaumartSchaftform(CShort(intBA))
        Catch ex As Exception
            MsgBox("Fehler Routine RechneFormigkeitBaum: " & ex.Message)
        End Try
        ' Reference heights in metres for the two measured diameters: BHD at 1.3 m and D7 at 7 m.
        sngBhdHoehe = 1.3
        sngD7Hoehe = 7
        If clsGlobal.libSchaft Is Nothing Then clsGlobal.libSchaft = clsGlobal.GetSchaftkomponente()
        If Not clsGlobal.libSchaft Is Nothing Then
            clsGlobal.libSchaft.SetSchaft(intBaSchaftform, sngBhd_cm, sngBhdHoehe, sngD7_cm, sngD7Hoehe, sngH_m, intError)
            ' An intError of zero or less counts as success. In this single-line If, both
            ' assignments after Else belong to the Else branch, so a failed shaft sets ID and
            ' number to -1 together.
            If intError <= 0 Then clsGlobal.libSchaft.Formigkeitszahl(intBaFormigkeit, intIDForm, sngFormZahl) Else _
                intIDForm = -1 : sngFormZahl = -1
        Else
            MsgBox("Schaftkomponente nicht verfügbar. ")
        End If
    End Sub
    ''' <summary>
    ''' Recalculates form ID and form number for every row of IniM0FormigkeitBaum and writes them
    ''' back with a time stamp. strMsg stays empty on success; any text in it tells the caller that
    ''' a step failed.
    ''' </summary>
    Public Shared Sub Formzahlberechnung(ByRef strMsg As String)
        'Berechnet Formzahl und Baumart für alle Baumdatensätze aus netHieb.IniM0formigkeitBaum
        Dim strSelect As String, i As Integer
        Dim sngBHD As Single, sngD7 As Single, sngH As Single, intGewicht As Integer
        Dim intFormID As Integer, sngFormZahl As Single
        If clsGlobal.libSchaft Is Nothing Then clsGlobal.libSchaft = clsGlobal.GetSchaftkomponente()
        If Not clsGlobal.libSchaft Is Nothing Then
            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
            Dim dtFormigkeit As New DataTable
            Dim daFormigkeit As New OleDb.OleDbDataAdapter
            Try 'Fülle Sätze in dtFormigkeit
                strSelect = "SELECT IDBa, BHD, D7, H, Gewicht, " & _
                                        "EingabeDatum, IDFormigkeit, FormigkeitZahl " & _
                                        "FROM IniM0FormigkeitBaum " & _
                                        "ORDER BY IDBa, BHD, D7, H"
                daFormigkeit.SelectCommand = New OleDb.OleDbCommand(strSelect)
                daFormigkeit.SelectCommand.Connection = clsGlobal.cnnDbHieb
                ' GetUpdateCommand makes the builder generate the UPDATE now, which needs a
                ' primary key in the source table; FillSchema with SchemaType.Source loads that
                ' key into dtFormigkeit before the rows.
                Dim cmdBuilder As New OleDb.OleDbCommandBuilder(daFormigkeit)
                cmdBuilder.GetUpdateCommand()
                daFormigkeit.FillSchema(dtFormigkeit, SchemaType.Source)
                daFormigkeit.Fill(dtFormigkeit)
                Dim drF As DataRow
                If dtFormigkeit.Rows.Count > 0 Then
                    For i = 0 To dtFormigkeit.Rows.Count - 1
                        drF = dtFormigkeit.Rows(i)  'Rechne für alle DS in netHieb.IniM0Formigkeitbaum 
                        Dim intBA As Integer = CInt(drF("IDBa"))
                        sngBHD = CSng(drF("BHD"))
                        sngD7 = CSng(drF("D7"))
                        sngH = CSng(drF("H"))
                        If Not IsDBNull(drF("Gewicht")) Then intGewicht = CInt(drF("Gewicht"))
                        Call RechneFormigkeitBaum(intBA, sngBHD, sngD7, sngH, intFormID, sngFormZahl)
                        ' Rows whose calculation returned -1 keep their previous form values and
                        ' date, so Update only writes rows that were recalculated.
                        If sngFormZahl <> -1 And intFormID <> -1 Then
                            drF.BeginEdit()         'Ändere DS mit Formigkeit und Datum
                            drF("IDFormigkeit") = intFormID
                            drF("FormigkeitZahl") = sngFormZahl
                            drF("EingabeDatum") = DateTime.Now
                            drF.EndEdit()
                        End If
                    Next
                Else
                    strMsg = "keine Daten zur Ermittlung von Formigkeitsdaten in Tabelle netHieb.IniM0FormigkeitBaum"
                    Exit Sub
                End If
            Catch ex As Exception
                strMsg = "Dataset FORMIGKEIT nicht gefüllt. " & ex.Message
                Exit Sub
            End Try
            Try
                ' Update sends only rows changed in the loop; a failure here sets strMsg but the
                ' connection is still closed below.
                daFormigkeit.Update(dtFormigkeit)
            Catch ex As Exception
                strMsg = "Dataset-Änderungen nicht in DB schreibbar. " & ex.Message
            End Try
            If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
                clsGlobal.cnnDbHieb.Close()
            End If
        Else
            strMsg = "Schaftkomponente nicht verfügbar. "
        End If
    End Sub
    ''' <summary>
    ''' Recalculates all trees, then rebuilds the level row of each species. It stops with a message
    ''' if Formzahlberechnung reported any text, so no level rows are touched after a failed
    ''' calculation.
    ''' </summary>
    Public Shared Sub Formigkeitstufen()
        'Runs the Formigkeitzahlberechnung and insert new Formigkeitstufe Rows after clearing db-data
        Dim strMsg As String = String.Empty
        Call Formzahlberechnung(strMsg)
        If strMsg <> String.Empty Then
            MsgBox(strMsg)
            Exit Sub
        End If
        Dim stcFormStufe As clsGlobal.stcFormStufe
        Dim alFStufe As ArrayList = clsDB.FnGetIniFormigKeitBaum() 'Get IniM0FormigkeitStufe als arraylist zurück
        ' For each species entry, the stored level rows for that species are deleted before the
        ' new row is inserted. The level ID is found from the mean form number, and the tree count
        ' and mean BHD come from the same entry.
        For Each stcFormStufe In alFStufe
            clsDB.FnDeleteIniM0FormigkeitStufe(stcFormStufe.IdBa)
            Dim intFormstufenID As Int16 = clsDB.GetFormstufeID(stcFormStufe.MittlFormigkeitZahl)
            clsDB.InsertIniM0FormigkeitStufe(stcFormStufe.IdBa, stcFormStufe.AnzahlBHD, stcFormStufe.BHDmittel, intFormstufenID)
        Next
    End Sub

    Private Sub Berechnung_Click(sender As Object, e As EventArgs) Handles Berechnung.Click
        Try
            ' An enabled Save button marks unsaved grid edits; calculating now would overwrite the
            ' database rows behind them.
            If pbtSave.Enabled Then
                MsgBox("Bitte Änderungen vor Berechnung speichern oder verwerfen !")
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            Call Formigkeitstufen()
            ' Reloads ds from the database so the tree grid shows the newly written form IDs and
            ' numbers; the columns stay as built because only the binding source's DataSource
            ' changes.
            GetDataFormzahl()
            Call ZeigeFormigkeitStufe()
            Me.pbtSave.Enabled = False
            Me.pbtcancel.Enabled = False
        Catch ex As Exception
            clsGlobal.FehlerAusgabe(ex, True)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub pbtSave_Click(sender As Object, e As EventArgs) Handles pbtSave.Click
        ' Commits the cell or row still being edited into the DataRow; without it the last edit
        ' would be missing from the Update.
        BindingSourceFormzahl.EndEdit()
        Try
            If Not daFormzahl Is Nothing Then daFormzahl.Update(ds, "IniM0FormigkeitBaum")
            ' Buttons are disabled only after a successful Update; on failure they stay enabled so
            ' the user can retry or cancel.
            Me.pbtSave.Enabled = False
            Me.pbtcancel.Enabled = False
        Catch ex As Exception
            MsgBox("Änderungen konnten nicht von der Datenbank übernommen werden! " & ex.Message)
            ex = Nothing
        Finally
            ' The level grid is reloaded whether or not the save worked.
            Call ZeigeFormigkeitStufe()
            dgvFormzahl.Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Any cell change marks pending edits, which enables Save and Cancel and blocks the
    ''' calculation button.
    ''' </summary>
    Private Sub dgvFormzahl_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFormzahl.CellValueChanged
        Me.pbtSave.Enabled = True
        Me.pbtcancel.Enabled = True
    End Sub

    Private Sub pbtCancel_Click(sender As Object, e As EventArgs) Handles pbtcancel.Click
        ' Reverts every table in ds to its last loaded or saved state, including restoring rows
        ' deleted in the grid.
        ds.RejectChanges()
        Me.pbtcancel.Enabled = False
        Me.pbtSave.Enabled = False
    End Sub
    ''' <summary>
    ''' Removing rows from the grid counts as a pending change, just as cell edits do.
    ''' </summary>
    Private Sub dgvFormzahl_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgvFormzahl.RowsRemoved
        Me.pbtSave.Enabled = True
        Me.pbtcancel.Enabled = True
    End Sub

End Class
