' Builds a Sortentafel from a chosen model harvest. The user picks the harvest, species, diameter
' range and step, the height, form and spread classes and optional crown values, and the form
' turns these into estimation records, a new series, its assignment rows and an M0Sortentafeln
' parameter row. OnLoad fills the lookup tables into dsSoTa and binds the combos; closing the
' harvest combo narrows the species list and presets fields. pbtRechnen_Click chains checks and
' inserts, runs the calculation on the field serie, then WriteResultSortentafel turns ResBaHieb
' and ResSorterloes results into percentage rows. dsSoTa and cnnDbHieb are shared by all steps.
Option Explicit On
Option Compare Binary

Imports libHESchaft
Imports Holzernte.clsHESchnittstellen

Public Class frmSoTafel

    ''' <summary>
    ''' Shared by OnLoad and the write methods. Besides the six lookup tables it later gains
    ''' BaumartListe, M0SerienZuordnung and M0Sortentafeln; each is created on its first Fill and
    ''' then reused by every later run while the form is open. The table names act as keys, so they
    ''' must match between Fill, the BindingSources and the NewRow calls.
    ''' </summary>
    Dim dsSoTa As DataSet
    ''' <summary>
    ''' Adapters for the lookup queries built in OnLoad; daBaumart is replaced in InitBaumartCombo
    ''' by an adapter for only the species of the chosen model harvest.
    ''' </summary>
    Dim daModell As OleDb.OleDbDataAdapter
    Dim daBaumart As OleDb.OleDbDataAdapter
    Dim daBHDVerteilBreite As OleDb.OleDbDataAdapter
    Dim daHStufe As OleDb.OleDbDataAdapter
    Dim daFormigkeit As OleDb.OleDbDataAdapter
    Dim daEinheitSL As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Raised by one on each BestandBerechnungsSTART event of serie; nothing in this form resets
    ''' it.
    ''' </summary>
    Dim zaehler As Integer
    ''' <summary>
    ''' Maps an HKS class ID to a text that WriteResultSortentafel uses as a column name in
    ''' ResSortentafeln; filled in the Load handler and read there with an Int16 key.
    ''' </summary>
    Private htHksKlassenListe As Hashtable
    ''' <summary>
    ''' Declared WithEvents so the two serie_ handlers can update the progress bar and status while
    ''' the calculation runs. Each calculation assigns a new clsSerie; until the first one it is
    ''' Nothing, which ClearErrorListen tests. WriteResultSortentafel reads its ID for the result
    ''' rows.
    ''' </summary>
    Private WithEvents serie As clsSerie

    ''' <summary>
    ''' Empties the global error and hint lists, so they hold no entries from this form once it is
    ''' closed.
    ''' </summary>
    Private Sub frmSoTafel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        serieErrorListen.LoescheFehlerliste()
        serieErrorListen.LoescheHinweisliste()
    End Sub

    ''' <summary>
    ''' Runs when MyBase.OnLoad is called from the Finally of the OnLoad override. It therefore
    ''' comes after the binding setup there, and it also runs when that setup failed.
    ''' </summary>
    Private Sub frmSoTafel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the module connections; every write method below and the Shared read helpers use
        ' cnnDbHieb, so it must be assigned before the first calculation.
        cnnDbHieb = clsDB.DBConnection1
        cnnDbWork = clsDB.UserDBConnection1

        'Herkunftsliste lesen
        If ghtBABDAT Is Nothing Then clsDB.ReadDef1BaZuordnung()
        ' The HKS class list is read on every Load. The species assignment table just above is
        ' read only while ghtBABDAT is still Nothing, so later openings reuse it.
        htHksKlassenListe = clsDB.GetListeHKSKlassen()

        ' Clearing here as well as on close gives each opening of the form empty global lists.
        serieErrorListen.LoescheFehlerliste()
        serieErrorListen.LoescheHinweisliste()
    End Sub

    ''' <summary>
    ''' Does the data work before the base OnLoad raises Load. Six lookup queries are filled into
    ''' dsSoTa, each gets its BindingSource and combo, and the Modell rows drive the detail labels.
    ''' Any exception is shown in a message box and not rethrown, so the form still opens with
    ''' whatever tables were filled up to that point.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        '
        ' Verbindung mit der Datenbank
        '
        Try
            Dim strSqlFCT1 As String
            Dim strSqlFCT2 As String
            Dim strSqlFCT3 As String
            Dim strSqlFCT4 As String
            Dim strSqlFCT5 As String
            Dim strSqlFCT6 As String

            'Modellhieb
            strSqlFCT1 = "SELECT M1HiebID.IDHieb AS [ModellHiebID], M1HiebID.ModellKennung AS [Modellhiebkennung], M1HiebID.Jahr AS [FW-Jahr], " & _
                        " Def1Forstamt.ForstamtName AS [Forstamt], Def1ForstBetrieb.FB_Name AS [Forstbetrieb], M1HiebID.IDHerkunft AS [IDHerkunft], " & _
                        " M1HiebID.Hieb AS [HiebNr], M1HiebID.Variante, M1HiebID.Datenstand, M1HiebID.VarInfo" & _
                        " FROM (M1HiebID INNER JOIN Def1Forstamt ON M1HiebID.IDHerkunft = Def1Forstamt.IDHerkunft) " & _
                        " INNER JOIN Def1ForstBetrieb ON " & _
                        " (Def1ForstBetrieb.IDFBNummer = M1HiebID.IDFBNummer) AND (Def1ForstBetrieb.IDHerkunft = M1HiebID.IDHerkunft) " & _
                        " AND (Def1Forstamt.IDHerkunft = Def1ForstBetrieb.IDHerkunft) " & _
                        " WHERE Modell = True ;"

            'Baumarten
            'Wird im Formular neu gesetzt
            strSqlFCT2 = "SELECT IDBa, Germ, Krone FROM Def1BaZuordnung ORDER BY IDBa"

            'BHD-Verteilungsbreite
            strSqlFCT3 = "SELECT IDVB, Germ FROM DefM2VerteilungsBreite "

            'EST-Höhenstufen
            strSqlFCT4 = "SELECT IDHoeEST, Germ FROM DefM2ESTHoehenstufe "

            'Formigkeit
            strSqlFCT5 = "SELECT IDForm, Germ FROM DefM2Formigkeit ORDER BY IDForm"

            'Einheit Astfreie Schaftlänge
            strSqlFCT6 = "SELECT IDEHSL, Germ FROM DefM2EinheitSL ORDER BY IDEHSL"

            '
            ' Data Adapter erzeugen und parametrieren
            '
            daModell = New OleDb.OleDbDataAdapter(strSqlFCT1, clsDB.DBConnection1)
            ' The Modell query keeps only harvests flagged Modell = True. Through its inner joins
            ' it also keeps only those with a matching Forstamt and ForstBetrieb row. Its
            ' bracketed aliases such as FW-Jahr become the DataTable column names bound below, so
            ' renaming an alias breaks those bindings. AddWithKey makes each Fill also bring key
            ' information into the new table.
            daModell.MissingSchemaAction = MissingSchemaAction.AddWithKey

            daBaumart = New OleDb.OleDbDataAdapter(strSqlFCT2, clsDB.DBConnection1)
            daBaumart.MissingSchemaAction = MissingSchemaAction.AddWithKey

            daBHDVerteilBreite = New OleDb.OleDbDataAdapter(strSqlFCT3, clsDB.DBConnection1)
            daBHDVerteilBreite.MissingSchemaAction = MissingSchemaAction.AddWithKey

            daHStufe = New OleDb.OleDbDataAdapter(strSqlFCT4, clsDB.DBConnection1)
            daHStufe.MissingSchemaAction = MissingSchemaAction.AddWithKey

            daFormigkeit = New OleDb.OleDbDataAdapter(strSqlFCT5, clsDB.DBConnection1)
            daFormigkeit.MissingSchemaAction = MissingSchemaAction.AddWithKey

            daEinheitSL = New OleDb.OleDbDataAdapter(strSqlFCT6, clsDB.DBConnection1)
            daEinheitSL.MissingSchemaAction = MissingSchemaAction.AddWithKey

            '
            ' DataSet erzeugen und Data Adapter anwenden
            '
            dsSoTa = New DataSet
            ' The connection is opened here once. Fill leaves an already open connection open, so
            ' it stays open after OnLoad.
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' Each Fill creates a table under the given name in dsSoTa; these names are what the
            ' BindingSources below look up.
            daModell.Fill(dsSoTa, "Modell")
            daBaumart.Fill(dsSoTa, "Baumart")
            daBHDVerteilBreite.Fill(dsSoTa, "BHDVerteilBreite")
            daHStufe.Fill(dsSoTa, "HStufe")
            daFormigkeit.Fill(dsSoTa, "Formigkeit")
            daEinheitSL.Fill(dsSoTa, "EinheitSL")

            '
            ' Die DataBinding-Objekte erzeugen:
            '
            BindingSourceModell.DataSource = dsSoTa.Tables("Modell")
            BindingSourceBaumart.DataSource = dsSoTa.Tables("Baumart")
            BindingSourceBHDVerteilBreite.DataSource = dsSoTa.Tables("BHDVerteilBreite")
            BindingSourceHStufe.DataSource = dsSoTa.Tables("HStufe")
            BindingSourceFormigkeit.DataSource = dsSoTa.Tables("Formigkeit")
            BindingSourceEinheitSL.DataSource = dsSoTa.Tables("EinheitSL")

            '
            ' Combobox-Variante
            '
            With ucbModellHiebID
                ' ModellHiebID is both shown and returned as Value, which AfterCloseUp and
                ' SetSortentafel convert to Integer. With SyncWithCurrencyManager the selected row
                ' moves the position of BindingSourceModell, so the labels bound next follow the
                ' chosen harvest.
                .DataSource = BindingSourceModell
                .DisplayMember = "ModellHiebID"
                .ValueMember = "ModellHiebID"
                .SyncWithCurrencyManager = True
                .Text = "0"
            End With

            ' lblHerkunft is the only source of HerkunftID in SetSortentafel, which parses its
            ' text with Convert.ToInt32; unlike the other detail controls it is not hidden below.
            lblHerkunft.DataBindings.Add("Text", BindingSourceModell, "IDHerkunft")
            txtVarinfo.DataBindings.Add("Text", BindingSourceModell, "VarInfo")
            lblJahr.DataBindings.Add("Text", BindingSourceModell, "FW-Jahr")
            lblForstamt.DataBindings.Add("Text", BindingSourceModell, "Forstamt")
            lblForstbetrieb.DataBindings.Add("Text", BindingSourceModell, "Forstbetrieb")
            lblHiebNr.DataBindings.Add("Text", BindingSourceModell, "HiebNr")
            lblVariante.DataBindings.Add("Text", BindingSourceModell, "Variante")
            lblDatenstand.DataBindings.Add("Text", BindingSourceModell, "Datenstand")

            ' These detail controls stay hidden until the combo text changes, when
            ' ucbModellHiebID_TextChanged shows them.
            txtVarinfo.Visible = False
            lblJahr.Visible = False
            lblForstamt.Visible = False
            lblForstbetrieb.Visible = False
            lblHiebNr.Visible = False
            lblVariante.Visible = False
            lblDatenstand.Visible = False

            With cbxBaumart
                ' At first every species in Def1BaZuordnung is offered; InitBaumartCombo replaces
                ' this list once a model harvest is chosen.
                .DataSource = BindingSourceBaumart
                .DisplayMember = "Germ"
                .ValueMember = "IDBa"
                .Text = ""
            End With
            ' The Checked binding to Krone makes chkKrone follow the current species row, and its
            ' CheckedChanged handler then shows or hides grpKrone. Clearing first avoids adding a
            ' second binding for the same property, which WinForms rejects with an exception.
            chkKrone.DataBindings.Clear()
            chkKrone.DataBindings.Add("Checked", BindingSourceBaumart, "Krone")

            ' The lookup combos display Germ and return the ID column. SetSortentafel reads
            ' SelectedValue with CShort, while CheckEingaben only tests the displayed text, which
            ' these lines leave empty.
            With cbxBHDVerteilBreite
                .DataSource = BindingSourceBHDVerteilBreite
                .DisplayMember = "Germ"
                .ValueMember = "IDVB"
                .Text = ""
            End With

            With cbxHStufe
                .DataSource = BindingSourceHStufe
                .DisplayMember = "Germ"
                .ValueMember = "IDHoeEST"
                .Text = ""
            End With

            With cbxFormigkeit
                .DataSource = BindingSourceFormigkeit
                .DisplayMember = "Germ"
                .ValueMember = "IDForm"
                .Text = ""
            End With

            With cbxEinheitSL
                .DataSource = BindingSourceEinheitSL
                .DisplayMember = "Germ"
                .ValueMember = "IDEHSL"
                .Text = ""
            End With

            ' grpKrone with the crown fields starts hidden and is shown only while chkKrone is
            ' checked.
            grpKrone.Visible = False

        Catch ex As System.Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
            " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
            vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                    & ex.StackTrace.ToString)
        Finally
            MyBase.OnLoad(e)
        End Try
    End Sub

    ''' <summary>
    ''' Presets form class, branch-free shaft length, its unit and crown use from M2BaKollInfo for
    ''' the given model harvest. Only the first row the reader returns is used. The inner join with
    ''' DefM2ESTHoehenstufe drops rows without a matching height class even though none of its
    ''' columns is selected. Combo values are set through Text, so the stored Germ text must match a
    ''' display text of the bound lists.
    ''' </summary>
    Private Sub InitVorbelegung(ByVal ModellhiebID As Integer)
        Dim dbCmd As OleDb.OleDbCommand
        Dim pmtIdHieb As OleDb.OleDbParameter
        Dim dbReader As OleDb.OleDbDataReader
        Dim strSql As String

        dbReader = Nothing
        dbCmd = New OleDb.OleDbCommand
        pmtIdHieb = New OleDb.OleDbParameter

        Try
            strSql = "SELECT M2BaKollInfo.FStufeID, DefM2Formigkeit.Germ AS Formigkeit, M2BaKollInfo.SLaenge, " & _
            " DefM2EinheitSL.Germ AS EinheitSL, M2BaKollInfo.M3_KroneNutz_pz FROM DefM2EinheitSL" & _
            " INNER JOIN (DefM2ESTHoehenstufe INNER JOIN (DefM2Formigkeit INNER JOIN M2BaKollInfo" & _
            " ON DefM2Formigkeit.IDForm = M2BaKollInfo.FStufeID) ON DefM2ESTHoehenstufe.IDHoeEST = M2BaKollInfo.HStufeID)" & _
            " ON DefM2EinheitSL.IDEHSL = M2BaKollInfo.EinheitSLID WHERE (((M2BaKollInfo.IDHieb)= ? ));"

            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            With dbCmd
                .Connection = clsDB.DBConnection1
                .CommandText = strSql

                'Parameter mit Sourcecolumn verbinden.
                pmtIdHieb = .Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
                ' OleDb binds ? placeholders by position, not by name, so the parameter name is
                ' only a label and the order of Parameters.Add calls must match the placeholders.
                ' SourceColumn has effect only in adapter updates, not in this reader.
                pmtIdHieb.SourceColumn = "IDHieb"

                'Werte zuweisen
                pmtIdHieb.Value = ModellhiebID

                '
                ' Daten holen
                '
                dbReader = dbCmd.ExecuteReader()
                ' Column 0 (FStufeID) is selected but not taken over; columns 1 to 4 map to the
                ' four controls. Each column is checked for DBNull on its own, so a NULL leaves
                ' that control's current value as it was. GetValue results reach Text through
                ' implicit conversion.
                If dbReader.HasRows Then
                    dbReader.Read()
                    If Not dbReader.IsDBNull(1) Then cbxFormigkeit.Text = dbReader.GetString(1)
                    If Not dbReader.IsDBNull(2) Then txtSLastfrei.Text = dbReader.GetValue(2)
                    If Not dbReader.IsDBNull(3) Then cbxEinheitSL.Text = dbReader.GetString(3)
                    If Not dbReader.IsDBNull(4) Then txtKronenNutzungsGrad.Text = dbReader.GetValue(4)
                End If

            End With

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
            " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
            vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                    & ex.StackTrace.ToString)
        Finally
            ' The reader is closed on both the normal and the error path; the shared connection
            ' itself stays open.
            If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()

            If Not dbReader Is Nothing Then dbReader = Nothing
            If Not pmtIdHieb Is Nothing Then pmtIdHieb = Nothing
            If Not dbCmd Is Nothing Then dbCmd = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds cbxBaumart to only the species that have an M2BaInfo row for the chosen model
    ''' harvest. Bindings on chkKrone and cbxBaumart are removed before the data source is set to
    ''' Nothing, then rebuilt on the new table. Nothing happens when dsSoTa is Nothing or the ID is
    ''' 0 or below.
    ''' </summary>
    Private Sub InitBaumartCombo(ByVal ModellhiebID As Integer)
        Try

            If Not dsSoTa Is Nothing AndAlso ModellhiebID > 0 Then
                chkKrone.DataBindings.Clear()
                daBaumart = Nothing
                BindingSourceBaumart.DataSource = Nothing
                cbxBaumart.DataBindings.Clear()

                ' Fill appends to an existing table, so earlier species rows are cleared first
                ' while the schema is kept; on the first call the table does not exist yet and
                ' Fill creates it. Example: choosing harvest 12 and then 15 leaves only the
                ' species of 15.
                If Not dsSoTa.Tables("BaumartListe") Is Nothing Then dsSoTa.Tables("BaumartListe").Rows.Clear()

                Dim x As Integer = BindingSourceBaumart.Count

                'Baumarten in Sortentafel
                Dim strSqlFCT2 As String = "SELECT Def1BaZuordnung.IDBa, Def1BaZuordnung.Germ, Def1BaZuordnung.Krone" & _
                             " FROM Def1BaZuordnung" & _
                             " INNER JOIN M2BaInfo ON Def1BaZuordnung.IDBa = M2BaInfo.IDBa" & _
                             " WHERE (((M2BaInfo.IDHieb)=" & ModellhiebID.ToString & "));"

                If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

                daBaumart = New OleDb.OleDbDataAdapter(strSqlFCT2, clsDB.DBConnection1)
                daBaumart.Fill(dsSoTa, "BaumartListe")
                BindingSourceBaumart.DataSource = dsSoTa.Tables("BaumartListe")

                With cbxBaumart
                    .DataSource = BindingSourceBaumart
                    .DisplayMember = "Germ"
                    .ValueMember = "IDBa"
                End With
                cbxBaumart.Refresh()
                ' chkKrone is bound again only after the new source is in place, so it tracks the
                ' Krone value of the current species in the narrowed list.
                chkKrone.DataBindings.Add("Checked", BindingSourceBaumart, "Krone")
            End If

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
                    " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
                    vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                            & ex.StackTrace.ToString & vbNewLine & "------------------------------")
        End Try
    End Sub

    ''' <summary>
    ''' Fires both on user clicks and through the Krone binding, so a change of species can also
    ''' show or hide grpKrone.
    ''' </summary>
    Private Sub chkKrone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKrone.CheckedChanged
        grpKrone.Visible = chkKrone.Checked
    End Sub

    ''' <summary>
    ''' The Validating handlers only set or clear the ErrorProvider mark and never set e.Cancel, so
    ''' focus can leave an invalid field. Here the start diameter must parse as an integer from 0 to
    ''' 500. For example, 600 gets the range message and 12.5 the non-numeric one.
    ''' </summary>
    Private Sub txtBHDVon_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBHDVon.Validating
        If Not Integer.TryParse(txtBHDVon.Text, Nothing) Then
            ErrorProvider1.SetError(txtBHDVon, "Kein numerischer Wert")
        ElseIf Convert.ToInt32(txtBHDVon.Text) < 0 Or Convert.ToInt32(txtBHDVon.Text) > 500 Then
            ErrorProvider1.SetError(txtBHDVon, "Wertebereich überschritten ( 0-500)")
        Else
            ErrorProvider1.SetError(txtBHDVon, "")
        End If
    End Sub

    ''' <summary>
    ''' The end diameter must parse as an integer from 1 to 500. When the start field parses, the
    ''' end diameter must also not be below it. Example: start 40 and end 20 gives the message about
    ''' the start value; end 0 gives the range message.
    ''' </summary>
    Private Sub txtBHDBis_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBHDBis.Validating
        If Not Integer.TryParse(txtBHDBis.Text, Nothing) Then
            ErrorProvider1.SetError(txtBHDBis, "Kein numerischer Wert")
        ElseIf Convert.ToInt32(txtBHDBis.Text) <= 0 Or Convert.ToInt32(txtBHDBis.Text) > 500 Then
            ErrorProvider1.SetError(txtBHDBis, "Wertebereich überschritten ( 0-500)")
        ElseIf Integer.TryParse(txtBHDVon.Text, Nothing) AndAlso Convert.ToInt32(txtBHDBis.Text) < Convert.ToInt32(txtBHDVon.Text) Then
            ErrorProvider1.SetError(txtBHDBis, "Startwert größer Endwert !")
        Else
            ErrorProvider1.SetError(txtBHDBis, "")
        End If
    End Sub

    ''' <summary>
    ''' The diameter step must be an integer from 1 to 100; it becomes the Step of the diameter loop
    ''' in ErzeugeListeDatensatzSchaetzung.
    ''' </summary>
    Private Sub txtBHDStufe_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBHDStufe.Validating
        If Not Integer.TryParse(txtBHDStufe.Text, Nothing) Then
            ErrorProvider1.SetError(txtBHDStufe, "Kein numerischer Wert")
        ElseIf Convert.ToInt32(txtBHDStufe.Text) <= 0 Or Convert.ToInt32(txtBHDStufe.Text) > 100 Then
            ErrorProvider1.SetError(txtBHDStufe, "Wertebereich überschritten ( 1-100)")
        Else
            ErrorProvider1.SetError(txtBHDStufe, "")
        End If
    End Sub

    ''' <summary>
    ''' Crown use in percent must be an integer from 1 to 100.
    ''' </summary>
    Private Sub txtKronenNutzungsGrad_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtKronenNutzungsGrad.Validating
        If Not Integer.TryParse(txtKronenNutzungsGrad.Text, Nothing) Then
            ErrorProvider1.SetError(txtKronenNutzungsGrad, "Kein numerischer Wert")
        ElseIf Convert.ToInt32(txtKronenNutzungsGrad.Text) <= 0 Or Convert.ToInt32(txtKronenNutzungsGrad.Text) > 100 Then
            ErrorProvider1.SetError(txtKronenNutzungsGrad, "Wertebereich überschritten ( 1-100)")
        Else
            ErrorProvider1.SetError(txtKronenNutzungsGrad, "")
        End If
    End Sub

    ''' <summary>
    ''' Branch-free shaft length must be an integer from 1 to 100; a decimal such as 12.5 gets the
    ''' non-numeric mark.
    ''' </summary>
    Private Sub txtSLastfrei_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSLastfrei.Validating
        If Not Integer.TryParse(txtSLastfrei.Text, Nothing) Then
            ErrorProvider1.SetError(txtSLastfrei, "Kein numerischer Wert")
        ElseIf Convert.ToInt32(txtSLastfrei.Text) <= 0 Or Convert.ToInt32(txtSLastfrei.Text) > 100 Then
            ErrorProvider1.SetError(txtSLastfrei, "Wertebereich überschritten ( 1-100)")
        Else
            ErrorProvider1.SetError(txtSLastfrei, "")
        End If
    End Sub

    ''' <summary>
    ''' After a harvest is picked from the list, the species list, presets and the default
    ''' description are loaded for it. Convert.ToInt32 turns a missing Value into 0, which skips
    ''' that branch. The next free Sortentafel ID is shown in every case; WriteSoTaParameter
    ''' computes the stored ID again with the same GetLast call instead of reading this box.
    ''' </summary>
    Private Sub ucbModellHiebID_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbModellHiebID.AfterCloseUp
        If Convert.ToInt32(ucbModellHiebID.Value) >= 1 Then
            InitBaumartCombo(Convert.ToInt32(ucbModellHiebID.Value))
            InitVorbelegung(Convert.ToInt32(ucbModellHiebID.Value))
            txtBeschreibung.Text = ("Sortentafel")
        End If
        'ID-Nummer erzeugen
        txtSoTaID.Text = GetLast("IDSortentafel", "M0Sortentafeln") + 1
    End Sub

    ''' <summary>
    ''' Each text change shows the detail controls and asks CheckESTZuschlagB whether the harvest
    ''' has the matching M6Teilarbeit rows. The checkbox is checked exactly when it is shown, so
    ''' when it is hidden SetSortentafel passes False as FlagHoehenstufenZuschlagAnpassen. Error
    ''' lists and the error-list button are reset because they belong to an earlier run.
    ''' </summary>
    Private Sub ucbModellHiebID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbModellHiebID.TextChanged
        txtVarinfo.Visible = True
        lblJahr.Visible = True
        lblForstamt.Visible = True
        lblForstbetrieb.Visible = True
        lblHiebNr.Visible = True
        lblVariante.Visible = True
        lblDatenstand.Visible = True
        chkZuschlagB.Visible = CheckESTZuschlagB(Convert.ToInt32(ucbModellHiebID.Value))
        chkZuschlagB.Checked = chkZuschlagB.Visible
        lblESTZuschlagB.Visible = chkZuschlagB.Visible
        ClearErrorListen()
        ToolStripStatusLabel1.Text = "Status"
    End Sub

    ''' <summary>
    ''' Runs one Sortentafel calculation, and the order of steps matters. The series row must exist
    ''' before the estimation records and assignments are written under its ID. The parameter row
    ''' needs serie.ID, and the results are read only after StartBerechnungSortentafel has returned.
    ''' </summary>
    Private Sub pbtRechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtRechnen.Click
        Dim SerienID_M0Serien As Integer
        Dim AnzahlZuordungen As Integer
        Dim sortentafel As clsSortenTafel
        Dim Erhebungsart As Int16
        Dim SchnittstellenDB As clsHESchnittstellen
        Dim ArrayListDatensaetze As ArrayList

        ' CheckEingaben checks that fields are filled and that the diameter step is above 0.
        ' Other ranges are checked in the Validating handlers, which mark fields but do not block
        ' this run.
        If Not CheckEingaben() Then
            MsgBox("Eingaben unvollständig")
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Erhebungsart setzen
            Erhebungsart = 3

            ' Schnittstellenobjekt erzeugen
            SchnittstellenDB = New clsHESchnittstellen(clsDB.UserDBConnection1, cnnDbHieb)

            'alle Parameter der Sortentafel setzen
            sortentafel = SetSortentafel()

            'prüfen ob mit diesen Parameter schon eine Berechnung durchgeführt wurde
            Dim flagSchonBerechnet As Boolean = False
            ' CheckBerechnungVorhanden takes the object ByRef and, on a match, also writes the
            ' earlier IDSortentafel and IDSerie into it. When the user continues, IDSortentafel is
            ' overwritten by WriteSoTaParameter further down. The question's default button is No.
            CheckBerechnungVorhanden(sortentafel, flagSchonBerechnet)
            If flagSchonBerechnet Then
                If MessageBox.Show("Eine Berechnung mit diesen Parametern wurde schon einmal durchgeführt. Die Ergebnisse können als Bericht angezeigt werden. Wollen Sie trotzdem weiterrechnen (weil sich die Modellhiebparameter geändert haben) ?", "Hinweis", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Return
            End If

            'neue ID-Serie
            SerienID_M0Serien = InsertSerienRecord(sortentafel)
            ' InsertSerienRecord returns 0 on any failure, and nothing further is written in that
            ' case.
            If SerienID_M0Serien = 0 Then Return
            '
            ' Serien-Klasse bereitstellen
            serie = New clsSerie(SerienID_M0Serien, clsDB.strSprache)
            '
            ' Kalkulationart setzen
            serie.IDKalkulationsArt = 4
            '
            'Datensätze für Schätzung  in Tabelle M0SerienExternSchaetzung einfügen
            ArrayListDatensaetze = ErzeugeListeDatensatzSchaetzung(sortentafel)

            ' The estimation records are written under the new series ID before
            ' InsertSerienZuordnungRecords reads the estimation table back; passing Erhebungsart 3
            ' selects that table there.
            SchnittstellenDB.InsertM0SerienExternSchaetzung(ArrayListDatensaetze, SerienID_M0Serien)
            'Eintragen in M0SerienKennung
            AnzahlZuordungen = InsertSerienZuordnungRecords(SerienID_M0Serien, Erhebungsart)

            ' The bar allows two steps per assignment, while each BestandBerechnet event advances
            ' it by one. Example: height choice 5 with diameters 20 to 40 in steps of 10 gives 4 ×
            ' 3 = 12 records, so 12 assignments and a maximum of 24.
            ToolStripProgressBar1.Maximum = AnzahlZuordungen * 2
            ToolStripProgressBar1.Minimum = 0
            ToolStripProgressBar1.Step = 1
            '
            ' Fehlerliste und Hinweisliste leeren
            serie.LoescheFehlerliste()
            ' Both the series' own lists and the global serieErrorListen are emptied. After the
            ' calculation the series lists are appended to the global ones, and the status text
            ' counts the global list.
            serie.LoescheHinweisliste()

            ' Fehlerliste und Hinweisliste leeren
            serieErrorListen.LoescheFehlerliste()
            serieErrorListen.LoescheHinweisliste()

            ' DoEvents lets the form repaint the progress bar and status before the synchronous
            ' calculation starts.
            System.Windows.Forms.Application.DoEvents()
            '
            ' Header setzen
            serie.ErhebungsArt = 3
            ' ErhebungsArt and ErhebungsartID get the same value 3, matching the ErhebungsArtID
            ' written to the new M0Serien row; BaumartCodeGruppe 1 matches its ExtBACodeGruppeID.
            serie.ErhebungsartID = Erhebungsart
            serie.BaumartCodeGruppe = 1

            'Eintragen in M0SortentafelParameter (ID)
            sortentafel.IDSortentafel = WriteSoTaParameter(sortentafel, serie)

            ' Berechnung starten und Ergebnis in mdb schreiben
            ' Globale Fehlerliste muss vorher gelöscht werden. 
            ' Fehlerliste (serie.GetFehlerliste) der Serienklasse ist unabhängig 
            serie.StartBerechnungSortentafel(sortentafel)

            ' WriteResultSortentafel reads serie.ID from the field and sortentafel.IDSortentafel,
            ' so it must follow both WriteSoTaParameter and the calculation.
            WriteResultSortentafel(sortentafel)

            ' die Fehler (bzw. die aller Fehler, wenn es mehrere gab) übertragen
            serieErrorListen.GetFehlerliste().AddRange(serie.GetFehlerliste())
            serieErrorListen.GetHinweisliste().AddRange(serie.GetHinweisliste())
            'Fehlerprotokoll anzeigen
            pbtFehlerliste.Enabled = True
            ' The error form opens by itself only when errors were collected; with hints only, the
            ' now enabled button is the way to see them.
            If serieErrorListen.GetFehlerliste().Count > 0 Then
                pbtFehlerliste_Click(Me, e)
            End If

            ToolStripStatusLabel1.Text = "Berechnung beendet ( " & serieErrorListen.GetFehlerliste().Count & " Fehler )"

        Catch ex As Exception
            Dim strGlobaleFehlerMeldung As String
            strGlobaleFehlerMeldung = "unbehandelter Fehler: " & vbNewLine & _
                         ex.Message & vbNewLine & _
                         "Details siehe Fehlerprotokolldatei " & LogDateiName
            ' Unexpected errors are added to the global list too, so they show up with the series
            ' errors; the message points to LogDateiName for details.
            serieErrorListen.FehlerHinzufügen(strGlobaleFehlerMeldung)
            Call FehlerAusgabe(ex, True)
        Finally
            ' This block also runs after the early Returns (the user answers No, or no series row
            ' was created), so the cursor is always restored.
            ToolStripProgressBar1.Value = 0
            ' Refresh and DoEvents make the reset bar and the restored cursor visible at once.
            StatusStrip1.Refresh()
            Me.Cursor = Cursors.Default
            System.Windows.Forms.Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' Builds one DatensatzSchaetzung per height class and diameter step: the outer loop runs over
    ''' height classes, the inner one over diameters. Example: IDHoehenStufe 2 with diameters 20 to
    ''' 45 in steps of 10 gives 2/20, 2/30 and 2/40; 45 is not reached. With IDHoehenStufe 5 the
    ''' same range gives 12 records. A start above the end gives an empty list.
    ''' </summary>
    Private Function ErzeugeListeDatensatzSchaetzung(ByVal SoTafel As clsSortenTafel) As ArrayList
        'Rückgabewert ist List von Schaetzdaten
        Dim ListDatensaetze As New ArrayList

        ' Hilfsklasse zum Datensätze schreiben
        Dim datensatz As DatensatzSchaetzung
        Dim HoehenStufeVon As Int16
        Dim HoehenStufeBis As Int16
        Dim mBHD As Integer
        Dim mHoehe As Single

        Dim mBHDvon As Integer
        Dim mBHDBis As Integer
        Dim HerkunftID As Integer
        Dim i As Int16


        ' Komponenten für Baumarthöhentafel einbinden
        Dim kHoehenkurve As Object = New Object
        ' Declared as Object, so GetHg_m is resolved at run time; the new Object is replaced at
        ' once by the component from GetHoehenkurvenKomponente.
        kHoehenkurve = GetHoehenkurvenKomponente()
        '
        ' Höhenstufenteil
        If SoTafel.IDHoehenStufe = 5 Then
            ' The value 5 expands into the loop range 1 to 4; any other value is used as a single
            ' height class.
            HoehenStufeVon = 1
            HoehenStufeBis = 4
        Else
            HoehenStufeVon = SoTafel.IDHoehenStufe
            HoehenStufeBis = SoTafel.IDHoehenStufe
        End If
        '
        ' Höhenstufen
        For i = HoehenStufeVon To HoehenStufeBis
            ' Dimension des BHDs
            mBHDvon = SoTafel.BhdMittlMin_cm
            ' The diameter bounds are read again for every height class, so each class gets the
            ' same diameter series.
            mBHDBis = SoTafel.BhdMittlMax_cm
            '
            ' Für jede Durchmesserstufe
            For mBHD = mBHDvon To mBHDBis Step SoTafel.DurchmesserStufe_cm

                ' The key into ghtBAHoehenstufe is the species, so HerkunftID is the same in every
                ' iteration, and CInt of a missing entry gives 0. mHoehe then comes from GetHg_m
                ' for that value, the diameter and height class i.
                HerkunftID = CInt(ghtBAHoehenstufe(SoTafel.Baumart))

                ' Mittlere Höhe
                mHoehe = kHoehenkurve.GetHg_m(HerkunftID, mBHD, i)


                ' The KennungBestand built below, e.g. "Sortentafel HoehenStufe=2 ,Dm=30", is what
                ' InsertSerienZuordnungRecords uses to find existing assignments. Each height and
                ' diameter pair occurs once per run, so the identifiers are distinct within a
                ' series.
                datensatz = New DatensatzSchaetzung

                'Baumart  
                datensatz.KennungBestand = "Sortentafel " & _
                                           "HoehenStufe=" & i _
                                            & " ,Dm=" & mBHD.ToString
                datensatz.BaumartCodeHolzernte = SoTafel.Baumart

                ' Mittlere Höhe
                datensatz.MittlHoehe_m = mHoehe

                'Aushiebsmenge
                datensatz.MengeAushieb = SoTafel.Aushiebsmenge

                'Beschreibung
                datensatz.Beschreibung = SoTafel.Beschreibung

                datensatz.HiebIdModell = SoTafel.ModellhiebID

                ' Mittlerer BHD
                datensatz.MittlBHD_cm = mBHD

                ' Höhenstufe
                datensatz.HStufeID = i

                'in ListeDatensätze einfügen
                ListDatensaetze.Add(datensatz)

            Next

        Next
        Return ListDatensaetze

    End Function

    ''' <summary>
    ''' Copies the form inputs into a new clsSortenTafel. Crown values are set only when chkKrone is
    ''' checked. Otherwise they keep the values a new clsSortenTafel starts with, and those are
    ''' still written to M0Sortentafeln and compared in CheckBerechnungVorhanden. CheckEingaben only
    ''' tested IsNumeric, so text such as 12.5 in an integer field makes Convert.ToInt32 throw,
    ''' which ends in the Catch of pbtRechnen_Click.
    ''' </summary>
    Private Function SetSortentafel() As clsSortenTafel
        Dim SoTafel As New clsSortenTafel

        'Vorgaben Modellhieb
        SoTafel.ModellhiebID = CInt(ucbModellHiebID.Value)
        ' CShort turns a Nothing SelectedValue into 0.
        SoTafel.Baumart = CShort(cbxBaumart.SelectedValue)

        'Krone
        If chkKrone.Checked = True Then
            SoTafel.Krone = chkKrone.Checked
            SoTafel.AstfreieSchaftlaenge = Convert.ToSingle(txtSLastfrei.Text)
            SoTafel.EinheitAstfreieSchaftlaenge = CShort(cbxEinheitSL.SelectedValue)
            SoTafel.KronennutzungsGrad_Prozent = Convert.ToInt32(txtKronenNutzungsGrad.Text)
        End If

        'Werte der Sortentafel
        SoTafel.BhdMittlMin_cm = Convert.ToInt32(txtBHDVon.Text)
        SoTafel.BhdMittlMax_cm = Convert.ToInt32(txtBHDBis.Text)
        SoTafel.DurchmesserStufe_cm = Convert.ToInt32(txtBHDStufe.Text)
        SoTafel.FormigkeitID = CShort(cbxFormigkeit.SelectedValue)
        SoTafel.IDHoehenStufe = CShort(cbxHStufe.SelectedValue)
        SoTafel.IDVerteilungsBreite = CShort(cbxBHDVerteilBreite.SelectedValue)
        SoTafel.FlagHoehenstufenZuschlagAnpassen = chkZuschlagB.Checked

        SoTafel.Beschreibung = txtBeschreibung.Text
        SoTafel.HerkunftID = Convert.ToInt32(lblHerkunft.Text)

        Return SoTafel

    End Function

    ''' <summary>
    ''' Returns True when M6Teilarbeit has at least one row for the harvest with TeilarbeitArtID
    ''' below 10 or equal to 30. Example: IDs 12 and 30 give True, while 12 and 15 give False. On an
    ''' error the message box is shown and False is returned, because the result is assigned in
    ''' Finally from kZuschlagB.
    ''' </summary>
    Private Function CheckESTZuschlagB(ByVal HiebID As Integer) As Boolean
        Dim kZuschlagB As Boolean = False
        Dim strSql As String
        Dim dbReader As OleDb.OleDbDataReader = Nothing
        Dim dbCmd As OleDb.OleDbCommand
        Dim pmtIdHieb As OleDb.OleDbParameter

        dbCmd = New OleDb.OleDbCommand
        pmtIdHieb = New OleDb.OleDbParameter

        Try
            strSql = "SELECT M6Teilarbeit.TeilarbeitArtID" & _
                    " FROM M6Teilarbeit" & _
                    " WHERE (((M6Teilarbeit.IDHieb)= ? )" & _
                    " AND (((M6Teilarbeit.TeilarbeitArtID)<10)" & _
                    " OR ((M6Teilarbeit.TeilarbeitArtID)=30))); "

            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()

            With dbCmd
                .Connection = clsDB.DBConnection1
                .CommandText = strSql

                'Parameter mit Sourcecolumn verbinden.
                pmtIdHieb = .Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
                pmtIdHieb.SourceColumn = "IDHieb"

                'Werte zuweisen
                pmtIdHieb.Value = HiebID

                '
                ' Daten holen
                '
                dbReader = dbCmd.ExecuteReader()
                ' HasRows is enough here; no row is read.
                If dbReader.HasRows Then
                    kZuschlagB = True
                End If
            End With
        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
            " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
            vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                    & ex.StackTrace.ToString)
        Finally
            If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
            If Not dbReader Is Nothing Then dbReader = Nothing
            If Not pmtIdHieb Is Nothing Then pmtIdHieb = Nothing
            If Not dbCmd Is Nothing Then dbCmd = Nothing
            CheckESTZuschlagB = kZuschlagB
        End Try
    End Function

    ''' <summary>
    ''' Creates the M0Serien row for a new series, with an ID one above clsDB.GetM0SerienIDSerieMax.
    ''' All rows of M0Serien are filled only so the table has its schema and the OleDbCommandBuilder
    ''' can derive the INSERT. The connection is closed right after Fill, and Update opens it again
    ''' by itself. Returns 0 on failure, which stops pbtRechnen_Click.
    ''' </summary>
    Private Function InsertSerienRecord(ByVal SoTafel As clsSortenTafel) As Integer
        Dim SerienID_M0Serien As Integer = 0

        ' neuen Seriensatz schreiben
        Try
            Dim dtrM0SerieM As DataRow
            Dim CmdCreateBestand As String
            Dim cmdToBestand As OleDb.OleDbCommand
            Dim daFromBestand As OleDb.OleDbDataAdapter
            Dim dsFromBestand As DataSet
            Dim cbM0SerieM As OleDb.OleDbCommandBuilder

            ' These fixed values match serie.ErhebungsArt and serie.BaumartCodeGruppe as set in
            ' pbtRechnen_Click.
            Dim ExterneDatenTyp As Int16 = 3
            Dim ExtBaCodeGruppe As Int16 = 1
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            'neue ID-Nummer anlegen
            SerienID_M0Serien = clsDB.GetM0SerienIDSerieMax() + 1

            CmdCreateBestand = "SELECT * FROM M0Serien;"
            cmdToBestand = New OleDb.OleDbCommand(CmdCreateBestand, clsDB.DBConnection1)

            daFromBestand = New OleDb.OleDbDataAdapter(cmdToBestand)
            dsFromBestand = New DataSet

            'Verbindung zur M0Serien-Tabelle
            ' 
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' 
            If clsDB.DBConnection1.State = ConnectionState.Open Then
                ' 
                dsFromBestand.Clear()
                daFromBestand.Fill(dsFromBestand, "M0Serien")
                clsDB.DBConnection1.Close()
                cbM0SerieM = New OleDb.OleDbCommandBuilder(daFromBestand)
                '
                'Neuen Datensatz erstellen
                dtrM0SerieM = dsFromBestand.Tables("M0Serien").NewRow()
                dtrM0SerieM.Item("IDSerie") = SerienID_M0Serien
                dtrM0SerieM.Item("IDHerkunft") = SoTafel.HerkunftID
                dtrM0SerieM.Item("Beschreibung") = SoTafel.Beschreibung
                dtrM0SerieM.Item("ErhebungsArtID") = ExterneDatenTyp
                dtrM0SerieM.Item("Datum") = Now
                dtrM0SerieM.Item("ExterneDatei") = "intern: Sortentafel"
                dtrM0SerieM.Item("ExtBACodeGruppeID") = ExtBaCodeGruppe
                dtrM0SerieM.Item("ExtDatTextindikator") = False
                dtrM0SerieM.Item("ExtDatErsteZeileTitel") = False

                dsFromBestand.Tables("M0Serien").Rows.Add(dtrM0SerieM)
                ' Only a DataException is caught here. An OleDbException does not derive from it
                ' and falls through to the outer Catch, which also returns 0 but shows the full
                ' error text.
                Try
                    daFromBestand.Update(dsFromBestand, "M0Serien")
                Catch Exp As System.Data.DataException
                    MsgBox("Benötigter Seriendatensatz konnte nicht angelegt werden: " & "Meldung: " & Exp.Message)
                    SerienID_M0Serien = 0
                End Try
            Else
                SerienID_M0Serien = 0
            End If
            '
            daFromBestand = Nothing
            cmdToBestand = Nothing
            dsFromBestand = Nothing
        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
                    " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
                    vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                            & ex.StackTrace.ToString)
            SerienID_M0Serien = 0
        Finally
            InsertSerienRecord = SerienID_M0Serien
        End Try
    End Function

    ''' <summary>
    ''' Creates one M0SerienZuordnung row per source row whose KennungBestand is not yet assigned in
    ''' this series for the same ModellHiebID, and returns how many were counted. IDBestand runs
    ''' from 1 upward; when that IDBestand already exists the row is not written but still counted.
    ''' Example: source rows A, B and C, with B already present by Kennung, give A as 1 and C as 2
    ''' and return 2.
    ''' </summary>
    Private Function InsertSerienZuordnungRecords(ByVal IdSerie As Integer, ByVal Erhebungsart As Int16) As Integer
        Dim CmdSerieZ As String
        Dim dtrM0SerieZ As DataRow
        Dim cmdM0SerieZ As OleDb.OleDbCommand
        Dim daM0SerieZ As OleDb.OleDbDataAdapter
        Dim cbM0SerieZ As OleDb.OleDbCommandBuilder
        Dim AnzahlSerienZuordnung As Integer = 0
        ' Erhebungsart
        Dim Quelltabelle As DataTable = Nothing
        Dim Row As DataRow
        Dim intIDBestandNeu As Integer = 0
        Dim strKennungBestand As String
        Dim intModellHiebID As Integer
        Dim intSummeAbschnittsQualitaet As Single

        Try
            ' Only Erhebungsart 1 and 3 select a table; any other value leaves Quelltabelle
            ' Nothing, so the loop throws and the Catch returns 0.
            Select Case Erhebungsart
                Case 1 'Abschnittsbaumart
                    Quelltabelle = clsDB.GetTableM0SerienExternVoll()
                Case 3 'Stammdatenschaetzung
                    Quelltabelle = clsDB.GetTableM0SerienExternSchaetzung()
            End Select

            'Verbindung zur M0SeriezZuordnung-Tabelle
            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
            '
            CmdSerieZ = "SELECT IDSerie, IDBestand, Kennung, ModellHiebID, FlagMitGueten FROM M0SerienZuordnung;"
            cmdM0SerieZ = New OleDb.OleDbCommand(CmdSerieZ, cnnDbHieb)
            daM0SerieZ = New OleDb.OleDbDataAdapter(cmdM0SerieZ)

            If cnnDbHieb.State = ConnectionState.Open Then
                ' The rows are filled into dsSoTa and stay there for later runs while the form is
                ' open; the command builder derives the INSERT from this SELECT.
                daM0SerieZ.Fill(dsSoTa, "M0SerienZuordnung")
                cnnDbHieb.Close()
                cbM0SerieZ = New OleDb.OleDbCommandBuilder(daM0SerieZ)

                For Each Row In Quelltabelle.Rows

                    'KennungBestand auslesen
                    If Not IsDBNull(Row("KennungBestand")) Then
                        strKennungBestand = CStr(Row("KennungBestand"))

                        ' ModellHiebID lesen 
                        intModellHiebID = 0
                        If Not IsDBNull(Row("ModellHiebID")) Then
                            intModellHiebID = CInt(Row("ModellHiebID"))
                        End If
                        '
                        ' Kennung vorhanden ?
                        If Not clsDB.FnExistM0SerienZuordnungKennung(CShort(IdSerie), strKennungBestand, intModellHiebID) Then

                            ' ermittele neue ID 
                            intIDBestandNeu = AnzahlSerienZuordnung + 1
                            '
                            ' prüfe Existenz !
                            If Not clsDB.FnExistM0SerienZuordnungIdBestand(CShort(IdSerie), CShort(intIDBestandNeu)) Then
                                ' IdSerie and the new IDBestand were narrowed with CShort for the
                                ' two existence checks, so values above 32767 overflow and end in
                                ' the Catch with result 0.
                                dtrM0SerieZ = dsSoTa.Tables("M0SerienZuordnung").NewRow()
                                dtrM0SerieZ.Item("IDSerie") = IdSerie
                                dtrM0SerieZ.Item("IDBestand") = AnzahlSerienZuordnung + 1

                                If Not IsDBNull(Row("KennungBestand")) Then
                                    dtrM0SerieZ.Item("Kennung") = Row("KennungBestand")
                                End If

                                ' schreibe ModellHiebID
                                If Not IsDBNull(Row("ModellHiebID")) Then
                                    dtrM0SerieZ.Item("ModellHiebID") = intModellHiebID
                                Else
                                    dtrM0SerieZ.Item("ModellHiebID") = 0
                                End If

                                ' FlagMitGueten starts False. It is set only for Erhebungsart 1,
                                ' when the summed quality column is above 0, so for estimation
                                ' data it stays False.
                                dtrM0SerieZ.Item("FlagMitGueten") = False
                                ' bei Schätzung noch keine Güteklassen vorhanden
                                If Erhebungsart = 1 Then
                                    intSummeAbschnittsQualitaet = CSng(Row("SummevonGueteIdAbschnitt1"))
                                    If intSummeAbschnittsQualitaet > 0.0 Then
                                        dtrM0SerieZ.Item("FlagMitGueten") = True
                                    End If
                                End If

                                dsSoTa.Tables("M0SerienZuordnung").Rows.Add(dtrM0SerieZ)
                                ' Update runs after each new row, so rows written before a later
                                ' failure remain in the database. In the normal case the final
                                ' Update after the loop finds no pending rows.
                                daM0SerieZ.Update(dsSoTa, "M0SerienZuordnung")
                            End If
                            'zähle Zuordnungen
                            AnzahlSerienZuordnung = AnzahlSerienZuordnung + 1
                        End If
                    End If
                Next
                daM0SerieZ.Update(dsSoTa, "M0SerienZuordnung")
                '
                daM0SerieZ = Nothing
            End If

        Catch ex As Exception
            AnzahlSerienZuordnung = 0
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
                    " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
                    vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                            & ex.StackTrace.ToString() & vbNewLine & "------------------------------")

        Finally
            InsertSerienZuordnungRecords = AnzahlSerienZuordnung
        End Try

    End Function

    ''' <summary>
    ''' Writes the M0Sortentafeln row for this run and returns its new ID, one above GetLast for
    ''' IDSortentafel. The SELECT filtered on serie.ID, a series just created, serves for the schema
    ''' and the command builder. Crown fields are written whatever chkKrone says. When the
    ''' connection is not open, 0 is returned; an exception raised after the ID was computed still
    ''' returns that ID.
    ''' </summary>
    Private Function WriteSoTaParameter(ByVal SoTafel As clsSortenTafel, ByVal serie As clsSerie) As Integer
        'IDSortentafel speichern
        Dim intIDSortentafel As Integer
        Dim cmdParam As String
        Dim daParam As OleDb.OleDbDataAdapter
        Dim dtrParam As DataRow
        Dim cbParam As OleDb.OleDbCommandBuilder
        Dim pmtIDSerie As OleDb.OleDbParameter
        Dim cmdToAbschnitt As OleDb.OleDbCommand


        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        pmtIDSerie = New OleDb.OleDbParameter

        Try
            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

            cmdParam = "SELECT IDSortentafel, IDSerie, HerkunftID, ModellHiebID, BaID, HStufeID, FStufeID, BHDVerteilID, mBHDvon, mBHDbis, mBHDStufe, Beschreibung, " & _
                       "FlagZuschlagHStufe, FlagKrone, BetragAstfreieSchaftlaenge, EinheitAstfreieSchaftlaenge, KronennutzungsGrad_Prozent, Datum " & _
                       "FROM M0Sortentafeln " & _
                       "WHERE IDSerie = ? "

            cmdToAbschnitt = New OleDb.OleDbCommand(cmdParam, cnnDbHieb)
            'Parameter mit Sourcecolumn verbinden.
            pmtIDSerie = cmdToAbschnitt.Parameters.Add("@IDSerie", OleDb.OleDbType.Integer)
            pmtIDSerie.SourceColumn = "IDSerie"
            'Werte zuweisen
            pmtIDSerie.Value = serie.ID
            daParam = New OleDb.OleDbDataAdapter(cmdToAbschnitt)

            If cnnDbHieb.State = ConnectionState.Open Then
                ' neue ID-Nummer anlegen
                intIDSortentafel = GetLast("IDSortentafel", "M0Sortentafeln") + 1

                ' The table lives in dsSoTa, so rows from earlier runs are still in it. Those are
                ' unchanged after their own Update, so only the new row is inserted.
                daParam.Fill(dsSoTa, "M0Sortentafeln")

                cbParam = New OleDb.OleDbCommandBuilder(daParam)

                dtrParam = dsSoTa.Tables("M0Sortentafeln").NewRow()
                dtrParam.Item("IDSortentafel") = intIDSortentafel
                dtrParam.Item("IDSerie") = serie.ID
                dtrParam.Item("HerkunftID") = SoTafel.HerkunftID

                dtrParam.Item("ModellHiebID") = SoTafel.ModellhiebID

                dtrParam.Item("BaID") = SoTafel.Baumart
                dtrParam.Item("HStufeID") = SoTafel.IDHoehenStufe
                dtrParam.Item("FStufeID") = SoTafel.FormigkeitID
                dtrParam.Item("BHDVerteilID") = SoTafel.IDVerteilungsBreite
                dtrParam.Item("mBHDvon") = SoTafel.BhdMittlMin_cm
                dtrParam.Item("mBHDbis") = SoTafel.BhdMittlMax_cm
                dtrParam.Item("mBHDStufe") = SoTafel.DurchmesserStufe_cm
                dtrParam.Item("Beschreibung") = SoTafel.Beschreibung
                dtrParam.Item("FlagZuschlagHStufe") = SoTafel.FlagHoehenstufenZuschlagAnpassen
                dtrParam.Item("FlagKrone") = SoTafel.Krone
                dtrParam.Item("BetragAstfreieSchaftlaenge") = SoTafel.AstfreieSchaftlaenge
                dtrParam.Item("EinheitAstfreieSchaftlaenge") = SoTafel.EinheitAstfreieSchaftlaenge
                dtrParam.Item("KronennutzungsGrad_Prozent") = SoTafel.KronennutzungsGrad_Prozent
                dtrParam.Item("Datum") = Now

                dsSoTa.Tables("M0Sortentafeln").Rows.Add(dtrParam)
                daParam.Update(dsSoTa, "M0Sortentafeln")
            End If

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
            " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
            vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                    & ex.StackTrace.ToString() & vbNewLine & "------------------------------")
        Finally
            WriteSoTaParameter = intIDSortentafel

        End Try
    End Function

    ''' <summary>
    ''' Turns the results of the current series into one ResSortentafeln row and one
    ''' ResDeckungsbeitrag row per ResBaHieb row whose ResSorterloes volume is above 0. The SELECTs
    ''' with IDSerie = 0 serve to get the schema for the command builders. Both tables are updated
    ''' once after the loop, so an exception inside it writes nothing for this call.
    ''' </summary>
    Private Sub WriteResultSortentafel(ByVal SoTafel As clsSortenTafel)
        Dim cmdResult As String
        Dim cmdSortentafel As OleDb.OleDbCommand
        Dim daSortentafel As OleDb.OleDbDataAdapter
        Dim cmdDeckungsbeitrag As OleDb.OleDbCommand
        Dim daDeckungsbeitrag As OleDb.OleDbDataAdapter

        Dim dsResult As New DataSet
        Dim dtrSortentafel As DataRow
        Dim dtrDeckungsbeitrag As DataRow

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        Try
            '
            'SQL für Tabelle ResSortentafel anlegen
            cmdResult = "SELECT IDHieb, IDBa, BHDVerteilID, HStufeID, FStufeID, mBHD, mHoehe, " & _
                        "L1a, L1b1, L1b2, L2a, L2b, L3a, L3b, L4, L5, L6, STH, IL, Sorte_IS, NVDerbholz, IDSortentafel, IDSerie, Datenstand " & _
                        "FROM ResSortentafeln " & _
                        "WHERE IDSerie = 0 "
            cmdSortentafel = New OleDb.OleDbCommand(cmdResult, cnnDbHieb)
            daSortentafel = New OleDb.OleDbDataAdapter(cmdSortentafel)


            'SQL für Tabelle ResDeckungsbeitrag anlegen
            cmdResult = "SELECT IDHieb, IDBa, BHDVerteilID, HStufeID, FStufeID, mBHD, mHoehe, " & _
                        "VolSTH, VolIL, VolIS, VolNVD, VolGesamt, ErloesSTH, ErloesIL, ErloesIS, " & _
                        "ErloesNVD, ErloesGesamt, KostenGesamt, KostenEfm, NettoGesamt, NettoEfm, " & _
                        "IDSortentafel, IDSerie, Datenstand " & _
                        "FROM ResDeckungsbeitrag " & _
                        "WHERE IDSerie = 0 "
            cmdDeckungsbeitrag = New OleDb.OleDbCommand(cmdResult, cnnDbHieb)
            daDeckungsbeitrag = New OleDb.OleDbDataAdapter(cmdDeckungsbeitrag)

            'Verbindung zur ResSortentafel- und ResDeckungsbeitrag-Tabelle
            If cnnDbHieb.State = ConnectionState.Open Then
                ' 
                daSortentafel.Fill(dsResult, "ResSortentafeln")
                ' Each OleDbCommandBuilder derives the INSERT for its adapter from that SELECT,
                ' which is why the SELECT lists every column filled later.
                Dim cbBa As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(daSortentafel)
                '
                daDeckungsbeitrag.Fill(dsResult, "ResDeckungsbeitrag")
                Dim cbBa2 As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(daDeckungsbeitrag)
                '
                Dim cmdString3 As String = "SELECT ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.mHoehe_m, " & _
                    "ResBaHieb.mBHDArith_cmmR, ResBaHieb.VolDerb_EfmoR, ResBaHieb.VolNVDerb_EfmoR, " & _
                    "ResBaHieb.VolSorte_EfmoR, (ResBaHieb.VolDerb_EfmoR - ResBaHieb.VolNVDerb_EfmoR) AS VolVerwertetDerb_EfmoR, ResBaHieb.Gesamt_Stck, " & _
                    "ResBaHieb.Kosten, ResBaHieb.KostenFreierErloes, ResBaHieb.HStufeID, DefM2ESTHoehenstufe.Germ AS HOEStufe, " & _
                    "ResBaHieb.FStufeID, DefM2Formigkeit.Germ AS FormStufe, ResBaHieb.NettoErloes " & _
                    "FROM DefM2Formigkeit INNER JOIN (DefM2ESTHoehenstufe INNER JOIN (M0SerienZuordnung INNER JOIN ResBaHieb ON " & _
                    "M0SerienZuordnung.HiebIDNeu = ResBaHieb.IDHieb) ON DefM2ESTHoehenstufe.IDHoeEST = ResBaHieb.HStufeID) ON " & _
                    "DefM2Formigkeit.IDForm = ResBaHieb.FStufeID " & _
                    "WHERE (((M0SerienZuordnung.IDSerie)= ? ));"

                ' GetTableFromResBaHieb reads the ResBaHieb rows of all harvests assigned to
                ' serie.ID through HiebIDNeu. It closes cnnDbHieb, and the helpers called later
                ' open it again.
                Dim tblResBaHieb As DataTable = New DataTable

                'alle Datensätze aus ResBaHieb
                tblResBaHieb = GetTableFromResBaHieb(cmdString3, serie.ID)

                Dim SorteVolumen As Single = 0
                Dim KostenBetrag As Single = 0
                Dim NettoErloesBetrag As Single = 0

                For Each dtrResBaHieb As DataRow In tblResBaHieb.Rows
                    'Sortenvolumen aus ResBaHieb lesen
                    SorteVolumen = 0
                    KostenBetrag = 0
                    NettoErloesBetrag = 0

                    ' SorteVolumen is the summed Vol_EfmoR of all ResSorterloes rows for this
                    ' harvest and species. It is the base of every percentage in ResSortentafeln,
                    ' and a value of 0 skips the whole row.
                    SorteVolumen = GetVolumenSorte(CInt(dtrResBaHieb.Item("IDHieb")), CShort(dtrResBaHieb.Item("IDBa")))
                    If Not IsDBNull(dtrResBaHieb.Item("Kosten")) Then KostenBetrag = CSng(dtrResBaHieb.Item("Kosten"))
                    If Not IsDBNull(dtrResBaHieb.Item("NettoErloes")) Then NettoErloesBetrag = CSng(dtrResBaHieb.Item("NettoErloes"))

                    If SorteVolumen > 0 Then
                        dtrSortentafel = dsResult.Tables("ResSortentafeln").NewRow()
                        dtrSortentafel.Item("IDHieb") = dtrResBaHieb.Item("IDHieb")
                        dtrSortentafel.Item("IDBa") = dtrResBaHieb.Item("IDBa")
                        dtrSortentafel.Item("HStufeID") = dtrResBaHieb.Item("HStufeID")
                        dtrSortentafel.Item("FStufeID") = dtrResBaHieb.Item("FStufeID")
                        dtrSortentafel.Item("BHDVerteilID") = SoTafel.IDVerteilungsBreite
                        dtrSortentafel.Item("mBHD") = dtrResBaHieb.Item("mBHDArith_cmmR")
                        dtrSortentafel.Item("mHoehe") = dtrResBaHieb.Item("mHoehe_m")
                        dtrSortentafel.Item("IDSortentafel") = SoTafel.IDSortentafel
                        dtrSortentafel.Item("IDSerie") = serie.ID
                        dtrSortentafel.Item("Datenstand") = Now.ToLongDateString

                        dtrDeckungsbeitrag = dsResult.Tables("ResDeckungsbeitrag").NewRow()
                        dtrDeckungsbeitrag.Item("IDHieb") = dtrResBaHieb.Item("IDHieb")
                        dtrDeckungsbeitrag.Item("IDBa") = dtrResBaHieb.Item("IDBa")
                        dtrDeckungsbeitrag.Item("HStufeID") = dtrResBaHieb.Item("HStufeID")
                        dtrDeckungsbeitrag.Item("FStufeID") = dtrResBaHieb.Item("FStufeID")
                        dtrDeckungsbeitrag.Item("BHDVerteilID") = SoTafel.IDVerteilungsBreite
                        dtrDeckungsbeitrag.Item("mBHD") = dtrResBaHieb.Item("mBHDArith_cmmR")
                        dtrDeckungsbeitrag.Item("mHoehe") = dtrResBaHieb.Item("mHoehe_m")
                        dtrDeckungsbeitrag.Item("IDSortentafel") = SoTafel.IDSortentafel
                        dtrDeckungsbeitrag.Item("IDSerie") = serie.ID
                        dtrDeckungsbeitrag.Item("Datenstand") = Now.ToLongDateString

                        ' factorProzent scales totals to 100 stems: with Gesamt_Stck 200 it is
                        ' 0.5, so a volume of 30 becomes Int(30 × 0.5 + 0.5) = 15. When
                        ' Gesamt_Stck is NULL it stays 0, and every scaled value in
                        ' ResDeckungsbeitrag becomes 0.
                        Dim factorProzent As Single = 0
                        If Not IsDBNull(dtrResBaHieb.Item("Gesamt_Stck")) Then
                            factorProzent = 100 / CSng(dtrResBaHieb.Item("Gesamt_Stck"))
                        End If

                        Dim tblResSorterloes As DataTable
                        ' ResSorterloes is summed per HKS assortment and class for this harvest
                        ' and species. The two ? parameters are bound by position, harvest first,
                        ' then species.
                        tblResSorterloes = GetTableFromResSorterloes("SELECT ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.HKSSorteID, ResSorterloes.HKSKlasseID, Sum(ResSorterloes.Vol_EfmoR) AS SummevonVol_EfmoR, Sum(ResSorterloes.NettoErloes) AS SummevonNettoErloes, DefM4HKSSorte.Germ AS HKSSorte, Def1KlasseHKS.HKSKlName FROM DefM4HKSSorte INNER JOIN (Def1KlasseHKS INNER JOIN (M0SerienZuordnung INNER JOIN ResSorterloes ON M0SerienZuordnung.HiebIDNeu = ResSorterloes.IDHieb) ON Def1KlasseHKS.IDHKSKl = ResSorterloes.HKSKlasseID) ON DefM4HKSSorte.IDHKSSO = ResSorterloes.HKSSorteID GROUP BY ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.HKSSorteID, ResSorterloes.HKSKlasseID, ResSorterloes.HKSSorteID, DefM4HKSSorte.Germ, ResSorterloes.HKSKlasseID, Def1KlasseHKS.HKSKlName HAVING (((ResSorterloes.IDHieb)= ?  )  AND ((ResSorterloes.IDBa)= ? ));", CInt(dtrResBaHieb.Item("IDHieb")), CShort(dtrResBaHieb.Item("IDBa")))

                        Dim volumeSTH As Single = 0
                        Dim erloesBetragSTH As Single = 0
                        Dim SumVolumen As Single = 0
                        ' Volumen und Erlös der Sorten 2-6, über ihre Klassen summiert
                        Dim htVolumen As New Hashtable, htErloes As New Hashtable

                        For Each Row As DataRow In tblResSorterloes.Rows
                            ' Assortment 1 is written per class. Each class gets its share of
                            ' SorteVolumen rounded to a whole percent, in the column whose name
                            ' htHksKlassenListe holds for the class ID. Example: 20 of 50 gives
                            ' Int(40 + 0.5) = 40.
                            If CShort(Row.Item("HKSSorteID")) = 1 Then
                                'für Sorte 1 nach der Sortierung
                                If SorteVolumen > 0 Then
                                    Dim hks As Int16 = CShort(Row.Item("HKSKlasseID"))
                                    Dim strClsHks As String = CStr(htHksKlassenListe(hks))
                                    dtrSortentafel.Item(strClsHks) = Int((CSng(Row.Item("SummevonVol_EfmoR")) * 100 / SorteVolumen) + 0.5)
                                End If
                                ' volumeSTH and erloesBetragSTH add up all assortment-1 classes
                                ' for the STH columns written after the loop.
                                volumeSTH = volumeSTH + CSng(Row.Item("SummevonVol_EfmoR"))
                                erloesBetragSTH = erloesBetragSTH + CSng(Row.Item("SummevonNettoErloes"))
                            Else
                                'für Sorte 2-6 alle Klassen summieren voneinander abziehen und dann bewerten
                                'variables definieren
                                Dim strSortentafel As String = String.Empty
                                Dim strClsAbschnitt As String = String.Empty

                                'Unterscheidung Spalte in ResSorte oder ResDeckungsbeitrag
                                Select Case CShort(Row.Item("HKSSorteID"))
                                    Case 1
                                        strSortentafel = "STH"
                                        strClsAbschnitt = "STH"
                                        'hier nur IL, IS, NVD,Energieholz, Restholz verwenden
                                    Case 2
                                        ' Assortments 2 to 4 have a ResSortentafeln column
                                        ' (strClsAbschnitt) besides their Vol and Erloes columns
                                        ' in ResDeckungsbeitrag. For 5 and 6 strClsAbschnitt stays
                                        ' empty, so no ResSortentafeln percentage is written for
                                        ' them.
                                        strSortentafel = "IL"
                                        strClsAbschnitt = "IL"
                                    Case 3
                                        strSortentafel = "IS"
                                        strClsAbschnitt = "Sorte_IS"
                                    Case 4
                                        strSortentafel = "NVD"
                                        strClsAbschnitt = "NVDerbholz"
                                        ' SumVolumen is summed only from assortment 4 and is
                                        ' subtracted from SorteVolumen after the loop.
                                        If Not IsDBNull(Row.Item("SummevonVol_EfmoR")) Then
                                            SumVolumen += CSng(Row.Item("SummevonVol_EfmoR"))
                                        End If
                                    Case 5
                                        strSortentafel = "Energieholz"
                                    Case 6
                                        strSortentafel = "Restholz"
                                End Select

                                ' Each class row adds to the sums of its assortment; the values below are
                                ' written from the sums, so the last class row leaves the total of all classes.
                                htVolumen(strSortentafel) = CSng(htVolumen(strSortentafel)) + CSng(Row.Item("SummevonVol_EfmoR"))
                                htErloes(strSortentafel) = CSng(htErloes(strSortentafel)) + CSng(Row.Item("SummevonNettoErloes"))

                                ' Volumen Prozent ResSortentafel wird auf jeden Fall gefüllt
                                If strClsAbschnitt <> String.Empty AndAlso SorteVolumen > 0 Then
                                    ' The percentage is rewritten with each class row from the
                                    ' running sum. Example: IL classes with 10 and 5 of 50 give 20
                                    ' after the first row and 30 after the second.
                                    dtrSortentafel.Item(strClsAbschnitt) = Int((CSng(htVolumen(strSortentafel)) * 100 / SorteVolumen) + 0.5)

                                End If

                                ' prüfe Indikator Ergebnistyp-Deckungsbeitragsberechnung: 0=Abschnittsbaumartbezogen 1=Sortenbezogen
                                ' bei 1 keine Deckungsbeitragsspezifischen Daten schreiben
                                ' Volumen in m3 und Prozent ieder Ergebnistabelle befüllen
                                dtrDeckungsbeitrag.Item("Vol" & strSortentafel) = Int((CSng(htVolumen(strSortentafel)) * factorProzent) + 0.5)

                                ' Angaben zum Erlösbetrag werden inkl. 0-Erlöse geschrieben
                                If Int((CSng(htErloes(strSortentafel)) + 0.5)) > 0 Then
                                    ' The Erloes column is set only when the rounded sum is above
                                    ' 0; otherwise it keeps the default of the new row.
                                    dtrDeckungsbeitrag.Item("Erloes" & strSortentafel) = Int((CSng(htErloes(strSortentafel)) * factorProzent) + 0.5)
                                End If
                            End If
                        Next

                        ' Example: volumeSTH 30 of SorteVolumen 50 gives STH = Int(60 + 0.5) = 60.
                        If SorteVolumen > 0 Then dtrSortentafel.Item("STH") = Int((volumeSTH * 100 / SorteVolumen) + 0.5)

                        ' VolGesamt still uses SorteVolumen with assortment 4 included.
                        dtrDeckungsbeitrag.Item("VolSTH") = Int((volumeSTH * factorProzent) + 0.5)
                        dtrDeckungsbeitrag.Item("ErloesSTH") = Int((erloesBetragSTH * factorProzent) + 0.5)
                        dtrDeckungsbeitrag.Item("VolGesamt") = Int((SorteVolumen * factorProzent) + 0.5)

                        ' From here on SorteVolumen excludes assortment 4, so the per-Efm values
                        ' use the remaining volume. Example: 50 with 5 from assortment 4 gives 45.
                        ' Costs of 900 then give KostenEfm Int(900 / 45 + 0.5) = 20, and a net of
                        ' 900 gives NettoEfm Int(200 + 0.5) × 0.1 = 20.0, kept to one decimal
                        ' place.
                        SorteVolumen = SorteVolumen - SumVolumen

                        dtrDeckungsbeitrag.Item("ErloesGesamt") = Int((NettoErloesBetrag * factorProzent) + 0.5)
                        dtrDeckungsbeitrag.Item("KostenGesamt") = Int((KostenBetrag * factorProzent) + 0.5)
                        ' NettoGesamt is scaled from the difference of net revenue and costs, both
                        ' taken from ResBaHieb with NULL read as 0.
                        dtrDeckungsbeitrag.Item("NettoGesamt") = Int(((NettoErloesBetrag - KostenBetrag) * factorProzent) + 0.5)

                        If SorteVolumen > 0 Then
                            dtrDeckungsbeitrag.Item("KostenEfm") = Int((KostenBetrag / SorteVolumen) + 0.5)
                            dtrDeckungsbeitrag.Item("NettoEfm") = Int((((NettoErloesBetrag - KostenBetrag) / SorteVolumen) * 10) + 0.5) * 0.1
                        End If

                        ' Both rows are added together, so the two result tables get matching rows
                        ' per harvest and species.
                        dsResult.Tables("ResSortentafeln").Rows.Add(dtrSortentafel)
                        dsResult.Tables("ResDeckungsbeitrag").Rows.Add(dtrDeckungsbeitrag)
                    End If
                Next
                ' Update inserts every row added in the loop through the commands generated by the
                ' builders above.
                daSortentafel.Update(dsResult, "ResSortentafeln")
                daDeckungsbeitrag.Update(dsResult, "ResDeckungsbeitrag")
            End If

        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
                    " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
                    vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                            & ex.StackTrace.ToString & vbNewLine & "------------------------------")
        End Try

    End Sub

    ''' <summary>
    ''' Fills a DataTable from any SQL on cnnDbHieb and leaves that connection closed afterwards. On
    ''' error a message box is shown and the empty table is returned, so the caller gets a table in
    ''' both cases.
    ''' </summary>
    Public Shared Function GetTableDataFromDbHieb(ByVal sSql As String) As DataTable
        '
        ' Dieses Function liest eine Tabelle in ein Datatable ein.
        '

        Dim returnTable As DataTable = New DataTable

        Try
            ' Verbindung mit der Datenbank


            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

            Dim dbCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(sSql, cnnDbHieb)
            Dim dbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(dbCommand)

            If cnnDbHieb.State = ConnectionState.Open Then
                '
                returnTable = New DataTable

                dbAdapter.Fill(returnTable)
                cnnDbHieb.Close()
            End If
            '
        Catch ex As Exception
            MsgBox("Fehler Routine clsDB.GetTableDataFromDbHieb:" & ex.Message)
        Finally
            If cnnDbHieb.State = ConnectionState.Open Then
                cnnDbHieb.Close()
            End If
            GetTableDataFromDbHieb = returnTable
        End Try

    End Function

    ''' <summary>
    ''' Same pattern with one Integer parameter for the single ? in the SQL; WriteResultSortentafel
    ''' passes the series ID. The connection is closed afterwards, so later users of cnnDbHieb open
    ''' it again.
    ''' </summary>
    Public Shared Function GetTableFromResBaHieb(ByVal sSql As String, ByVal intIdSerie As Integer) As DataTable

        Dim returnTable As DataTable = New DataTable

        Try
            ' Verbindung mit der Datenbank


            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

            'Parameter erzeugen
            Dim dbCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(sSql, cnnDbHieb)
            Dim pmtIdSerie As OleDb.OleDbParameter = dbCommand.Parameters.Add("@IDSerie", OleDb.OleDbType.Integer)
            'Parameter mit Sourcecolumn verbinden.
            pmtIdSerie.SourceColumn = "IDSerie"
            'Werte zuweisen
            pmtIdSerie.Value = intIdSerie

            Dim dbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(dbCommand)

            If cnnDbHieb.State = ConnectionState.Open Then
                '
                returnTable = New DataTable

                dbAdapter.Fill(returnTable)
                cnnDbHieb.Close()
            End If
            '
        Catch ex As Exception
            MsgBox("Fehler Routine clsDB.GetTableFromResBaHieb:" & ex.Message)
        Finally
            If cnnDbHieb.State = ConnectionState.Open Then
                cnnDbHieb.Close()
            End If
            GetTableFromResBaHieb = returnTable
        End Try
    End Function

    ''' <summary>
    ''' Takes two positional parameters, the harvest as Integer first and the species as SmallInt
    ''' second, matching the order of the ? placeholders. Unlike the two helpers above, it leaves
    ''' cnnDbHieb open.
    ''' </summary>
    Public Shared Function GetTableFromResSorterloes(ByVal sSql As String, ByVal intIdHieb As Integer, ByVal shtIdBa As Int16) As DataTable

        Dim returnTable As DataTable = New DataTable

        Try
            ' Verbindung mit der Datenbank


            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

            'Parameter erzeugen
            Dim dbCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(sSql, cnnDbHieb)
            Dim pmtIdHieb As OleDb.OleDbParameter = dbCommand.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
            'Parameter mit Sourcecolumn verbinden.
            pmtIdHieb.SourceColumn = "IDHieb"
            'Werte zuweisen
            pmtIdHieb.Value = intIdHieb

            Dim pmtIDBA As OleDb.OleDbParameter = dbCommand.Parameters.Add("@IDBa", OleDb.OleDbType.SmallInt)
            'Parameter mit Sourcecolumn verbinden.
            pmtIDBA.SourceColumn = "IDBa"
            'Werte zuweisen
            pmtIDBA.Value = shtIdBa

            Dim dbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(dbCommand)

            If cnnDbHieb.State = ConnectionState.Open Then
                '
                returnTable = New DataTable

                dbAdapter.Fill(returnTable)

            End If
            '
        Catch ex As Exception
            MsgBox("Fehler Routine clsDB.GetTableFromResSorterloes:" & ex.Message)
        Finally
            GetTableFromResSorterloes = returnTable
        End Try
    End Function

    ''' <summary>
    ''' Enables the menu item on form1HE again before closing.
    ''' </summary>
    Private Sub pbtEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtEnde.Click
        form1HE.SortentafelnDeckungsbeitragToolStripMenuItem.Enabled = True
        Me.Close()
    End Sub
    'nur für Balkenaufzug
    Private Sub serie_BestandBerechnet(ByVal sender As Object, ByVal e As BestandBerechnetEventArgs) _
                                                   Handles serie.BestandBerechnet
        ' One step per calculated stand; ProgressBar.PerformStep stops at Maximum. A Fehleranzahl
        ' above 0 adds the abort note to the status text.
        ToolStripProgressBar1.PerformStep()

        If e.Fehleranzahl <= 0 Then
            ToolStripStatusLabel1.Text = e.KennungAktuellerBestand & " ( " & e.Fehleranzahl & " Fehler)"
        Else
            ToolStripStatusLabel1.Text = e.KennungAktuellerBestand & " ( " & e.Fehleranzahl & " Fehler" _
                + " -> Berechnung abbgebrochen)"
        End If
    End Sub
    'nur für Balkenaufzug
    Private Sub serie_BestandBerechnungsStart(ByVal sender As Object, ByVal e As BestandBerechnungsSTARTEventArgs) _
                                             Handles serie.BestandBerechnungsSTART
        ' Shows the identifier of the stand being started and counts the starts in zaehler.
        ToolStripStatusLabel1.Text = e.KennungAktuellerBestand
        zaehler += 1
        Dim z As Integer = zaehler Mod 2
    End Sub

    ''' <summary>
    ''' Opens formError modally with a fixed title; no list is handed to it from here.
    ''' </summary>
    Private Sub pbtFehlerliste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtFehlerliste.Click
        Dim frmError As formError

        ' Fehlerlisten senden
        frmError = New formError
        frmError.Text = "Fehler- und Hinweisliste"
        frmError.ShowDialog()
    End Sub

    ''' <summary>
    ''' Before the first calculation serie is Nothing, so only the button is disabled; the global
    ''' lists were already cleared in Load.
    ''' </summary>
    Private Sub ClearErrorListen()
        pbtFehlerliste.Enabled = False
        If Not serie Is Nothing Then
            serie.LoescheFehlerliste()
            serie.LoescheHinweisliste()
            serieErrorListen.LoescheFehlerliste()
            serieErrorListen.LoescheHinweisliste()
        End If
    End Sub

    ''' <summary>
    ''' Sums Vol_EfmoR over all ResSorterloes rows of one harvest and species. Returns 0 when there
    ''' is no row, the sum is NULL or an error occurs. The reader is closed in Finally while
    ''' cnnDbHieb stays open.
    ''' </summary>
    Private Function GetVolumenSorte(ByVal intHiebID As Integer, ByVal shtBaumartID As Int16) As Single
        Dim strsql As String
        Dim VolumenSorte As Single = 0
        Dim dbCmd As OleDb.OleDbCommand
        Dim pmtIdHieb As OleDb.OleDbParameter
        Dim pmtIdBa As OleDb.OleDbParameter
        Dim dbReader As OleDb.OleDbDataReader = Nothing

        dbCmd = New OleDb.OleDbCommand
        pmtIdHieb = New OleDb.OleDbParameter
        pmtIdBa = New OleDb.OleDbParameter

        Try
            strsql = "SELECT Sum(ResSorterloes.Vol_EfmoR) AS SortenVolumen_EfmoR " & _
            "FROM ResSorterloes GROUP BY ResSorterloes.IDHieb, ResSorterloes.IDBa " & _
            "HAVING (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.IDBa)= ? ));"

            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

            With dbCmd
                .Connection = cnnDbHieb
                .CommandText = strsql

                'Parameter mit Sourcecolumn verbinden.
                pmtIdHieb = .Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
                pmtIdHieb.SourceColumn = "IDHieb"

                pmtIdBa = .Parameters.Add("@IDBa", OleDb.OleDbType.SmallInt)
                pmtIdBa.SourceColumn = "IDBa"

                'Werte zuweisen
                pmtIdHieb.Value = intHiebID
                pmtIdBa.Value = shtBaumartID

                dbReader = dbCmd.ExecuteReader()


                If dbReader.HasRows Then
                    dbReader.Read()
                    If Not dbReader.IsDBNull(0) Then
                        VolumenSorte = CSng(dbReader.GetValue(0))
                    End If
                End If

            End With


        Catch ex As Exception
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
            " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & _
            vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" _
                    & ex.StackTrace.ToString & vbNewLine & "------------------------------")
        Finally
            If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
            GetVolumenSorte = VolumenSorte
        End Try

    End Function

    ''' <summary>
    ''' Checks that the required fields are filled and that the diameter step is above 0. ErrorProvider
    ''' is cleared first, so marks from the Validating handlers disappear. Crown fields are required
    ''' only when chkKrone is checked.
    ''' </summary>
    Private Function CheckEingaben() As Boolean
        Dim kEingabenOK As Boolean = True
        ErrorProvider1.Clear()

        ' IsNumeric also accepts decimal text; the integer range checks exist only in the
        ' Validating handlers.
        If Not IsNumeric(txtBHDBis.Text) Then
            ErrorProvider1.SetError(txtBHDBis, "fehlende Angabe")
            kEingabenOK = False
        End If

        If Not IsNumeric(txtBHDVon.Text) Then
            ErrorProvider1.SetError(txtBHDVon, "fehlende Angabe")
            kEingabenOK = False
        End If

        ' Val reads the leading number and gives 0 for empty or non-numeric text, so "" and "abc"
        ' are flagged. The step must be above 0 because it is the Step of the diameter loop.
        If Val(txtBHDStufe.Text) <= 0 Then
            ErrorProvider1.SetError(txtBHDStufe, "Wertebereich überschritten ( 1-100)")
            kEingabenOK = False
        End If

        ' Combos are tested by their displayed text only, not by SelectedValue.
        If cbxFormigkeit.Text.Trim = "" Then
            ErrorProvider1.SetError(cbxFormigkeit, "fehlende Angabe")
            kEingabenOK = False
        End If

        If cbxHStufe.Text.Trim = "" Then
            ErrorProvider1.SetError(cbxHStufe, "fehlende Angabe")
            kEingabenOK = False
        End If

        If cbxBHDVerteilBreite.Text.Trim = "" Then
            ErrorProvider1.SetError(cbxBHDVerteilBreite, "fehlende Angabe")
            kEingabenOK = False
        End If

        If cbxBaumart.Text.Trim = "" Then
            ErrorProvider1.SetError(cbxBaumart, "fehlende Angabe")
            kEingabenOK = False
        End If

        ' Crown fields count only while chkKrone is checked, matching SetSortentafel, which reads
        ' them only then.
        If chkKrone.Checked Then
            If Not IsNumeric(txtSLastfrei.Text) Then
                ErrorProvider1.SetError(txtSLastfrei, "fehlende Angabe")
                kEingabenOK = False
            End If

            If cbxEinheitSL.Text.Trim = "" Then
                ErrorProvider1.SetError(cbxEinheitSL, "fehlende Angabe")
                kEingabenOK = False
            End If

            If Not IsNumeric(txtKronenNutzungsGrad.Text) Then
                ErrorProvider1.SetError(txtKronenNutzungsGrad, "fehlende Angabe")
                kEingabenOK = False
            End If

        End If

        Return kEingabenOK

    End Function

    ''' <summary>
    ''' Marks an empty height-class combo when focus leaves it; like the other handlers it never
    ''' cancels.
    ''' </summary>
    Private Sub cbxHStufe_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxHStufe.Validating
        If cbxHStufe.Text.Trim = "" Then
            ErrorProvider1.SetError(cbxHStufe, "fehlende Angabe")
        Else
            ErrorProvider1.SetError(cbxHStufe, "")
        End If
    End Sub

    ''' <summary>
    ''' Looks for an earlier M0Sortentafeln row with the same 13 parameters, ModellHiebID through
    ''' KronennutzungsGrad_Prozent; HerkunftID and Beschreibung are not compared. On a hit, the
    ''' first row's IDSortentafel and IDSerie are written into SoTafel and the flag is set. On error
    ''' the flag stays False, so the run goes on without asking. cnnDbHieb is closed in Finally.
    ''' </summary>
    Private Sub CheckBerechnungVorhanden(ByRef SoTafel As clsSortenTafel, ByRef FlagSchonBerechnet As Boolean)

        Dim dbReader As OleDb.OleDbDataReader = Nothing
        Dim dbCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim pmtModellHiebID As OleDb.OleDbParameter = New OleDb.OleDbParameter
        Dim pmtBaID As OleDb.OleDbParameter
        Dim pmtHStufeID As OleDb.OleDbParameter
        Dim pmtFStufeID As OleDb.OleDbParameter
        Dim pmtBHDVerteilID As OleDb.OleDbParameter
        Dim pmtmBHDvon As OleDb.OleDbParameter
        Dim pmtmBHDbis As OleDb.OleDbParameter
        Dim pmtmBHDStufe As OleDb.OleDbParameter
        Dim pmtFlagZuschlagHStufe As OleDb.OleDbParameter
        Dim pmtFlagKrone As OleDb.OleDbParameter
        Dim pmtBetragAstfreieSchaftlaenge As OleDb.OleDbParameter
        Dim pmtEinheitAstfreieSchaftlaenge As OleDb.OleDbParameter
        Dim pmtKronennutzungsGrad_Prozent As OleDb.OleDbParameter

        Dim sqlString As String
        ' The flag is reset before Try, so a failure before the reader is read leaves it False.
        FlagSchonBerechnet = False

        Try
            sqlString = "SELECT IDSortentafel, IDSerie, HerkunftID FROM M0Sortentafeln" & _
            " WHERE ModellHiebID = ? AND BaID = ? AND HStufeID = ? AND FStufeID = ? AND BHDVerteilID = ? AND mBHDvon = ?" & _
            " AND mBHDbis = ? AND mBHDStufe = ? AND FlagZuschlagHStufe = ? AND FlagKrone = ?" & _
            " AND BetragAstfreieSchaftlaenge = ? AND EinheitAstfreieSchaftlaenge = ? AND KronennutzungsGrad_Prozent = ? "

            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

            dbCmd.Connection = cnnDbHieb
            dbCmd.CommandText = sqlString

            'Parameter mit Sourcecolumn verbinden.
            'ModellhiebID
            pmtModellHiebID = dbCmd.Parameters.Add("@ModellHiebID", OleDb.OleDbType.Integer)
            ' The Add calls follow the order of the ? placeholders in the WHERE clause, which is
            ' all that counts for OleDb; reordering one side alone compares values against the
            ' wrong columns.
            pmtModellHiebID.SourceColumn = "ModellHiebID"
            pmtBaID = dbCmd.Parameters.Add("@BaID", OleDb.OleDbType.SmallInt)
            pmtBaID.SourceColumn = "BaID"
            pmtHStufeID = dbCmd.Parameters.Add("@HStufeID", OleDb.OleDbType.SmallInt)
            pmtHStufeID.SourceColumn = "HStufeID"
            pmtFStufeID = dbCmd.Parameters.Add("@FStufeID", OleDb.OleDbType.SmallInt)
            pmtFStufeID.SourceColumn = "FStufeID"
            pmtBHDVerteilID = dbCmd.Parameters.Add("@BHDVerteilID", OleDb.OleDbType.SmallInt)
            pmtBHDVerteilID.SourceColumn = "BHDVerteilID"
            pmtmBHDvon = dbCmd.Parameters.Add("@mBHDvon", OleDb.OleDbType.SmallInt)
            pmtmBHDvon.SourceColumn = "mBHDvon"
            pmtmBHDbis = dbCmd.Parameters.Add("@mBHDbis", OleDb.OleDbType.SmallInt)
            pmtmBHDbis.SourceColumn = "mBHDbis"
            pmtmBHDStufe = dbCmd.Parameters.Add("@mBHDStufe", OleDb.OleDbType.SmallInt)
            pmtmBHDStufe.SourceColumn = "mBHDStufe"
            pmtFlagZuschlagHStufe = dbCmd.Parameters.Add("@FlagZuschlagHStufe", OleDb.OleDbType.Boolean)
            pmtFlagZuschlagHStufe.SourceColumn = "FlagZuschlagHStufe"
            pmtFlagKrone = dbCmd.Parameters.Add("@FlagKrone", OleDb.OleDbType.Boolean)
            pmtFlagKrone.SourceColumn = "FlagKrone"
            pmtBetragAstfreieSchaftlaenge = dbCmd.Parameters.Add("@BetragAstfreieSchaftlaenge", OleDb.OleDbType.Single)
            pmtBetragAstfreieSchaftlaenge.SourceColumn = "BetragAstfreieSchaftlaenge"
            pmtEinheitAstfreieSchaftlaenge = dbCmd.Parameters.Add("@EinheitAstfreieSchaftlaenge", OleDb.OleDbType.SmallInt)
            pmtEinheitAstfreieSchaftlaenge.SourceColumn = "EinheitAstfreieSchaftlaenge"
            pmtKronennutzungsGrad_Prozent = dbCmd.Parameters.Add("@KronennutzungsGrad_Prozent", OleDb.OleDbType.Integer)
            pmtKronennutzungsGrad_Prozent.SourceColumn = "KronennutzungsGrad_Prozent"

            'Werte zuweisen
            pmtModellHiebID.Value = SoTafel.ModellhiebID
            pmtBaID.Value = SoTafel.Baumart
            pmtHStufeID.Value = SoTafel.IDHoehenStufe
            pmtFStufeID.Value = SoTafel.FormigkeitID
            pmtBHDVerteilID.Value = SoTafel.IDVerteilungsBreite
            pmtmBHDvon.Value = SoTafel.BhdMittlMin_cm
            pmtmBHDbis.Value = SoTafel.BhdMittlMax_cm
            pmtmBHDStufe.Value = SoTafel.DurchmesserStufe_cm
            pmtFlagZuschlagHStufe.Value = SoTafel.FlagHoehenstufenZuschlagAnpassen
            pmtFlagKrone.Value = SoTafel.Krone
            pmtBetragAstfreieSchaftlaenge.Value = SoTafel.AstfreieSchaftlaenge
            pmtEinheitAstfreieSchaftlaenge.Value = SoTafel.EinheitAstfreieSchaftlaenge
            pmtKronennutzungsGrad_Prozent.Value = SoTafel.KronennutzungsGrad_Prozent

            '
            ' Daten holen
            '
            dbReader = dbCmd.ExecuteReader()

            ' Only the first matching row is read; a NULL ID leaves the corresponding SoTafel
            ' value as it was.
            If dbReader.HasRows Then
                dbReader.Read()
                If Not dbReader.IsDBNull(0) Then
                    SoTafel.IDSortentafel = dbReader.GetInt32(0)
                End If
                If Not dbReader.IsDBNull(1) Then
                    SoTafel.IDSerie = dbReader.GetInt32(1)
                End If
                FlagSchonBerechnet = True
            End If

        Catch ex As Exception
            MsgBox("Fehler Routine clsDB.CheckBerechnungVorhanden:" & ex.Message)
        Finally
            If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
            If Not dbReader Is Nothing Then dbReader = Nothing
            If Not dbCmd Is Nothing Then dbCmd = Nothing
            If cnnDbHieb.State = ConnectionState.Open Then cnnDbHieb.Close()
        End Try
    End Sub

End Class
