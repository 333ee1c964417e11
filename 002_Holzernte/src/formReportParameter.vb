''' <summary>
''' Lets the user choose a series, a single cut or a Sortentafel and then opens the report window
''' for that choice. OnLoad fills one DataSet with three tables over clsDB.DBConnection1 and binds
''' each table to its own combo box through a BindingSource. It then enables only the combo that
''' matches ReportTyp, so ReportTyp must be set before the form loads. The report button reads IDs
''' from the enabled combo, passes them with a series flag and the report type to a new MDI child
''' formReport, shows it and closes this form.
''' </summary>
Public Class formReportParameter
    Private BindingSourceSoTa As System.Windows.Forms.BindingSource
    Private BindingSourceSerie As System.Windows.Forms.BindingSource
    Private BindingSourceEinzelHieb As System.Windows.Forms.BindingSource
    Private daSoTa As System.Data.OleDb.OleDbDataAdapter
    Private daSerie As System.Data.OleDb.OleDbDataAdapter
    Private daEinzelHieb As System.Data.OleDb.OleDbDataAdapter
    Private dsReport As System.Data.DataSet
    Private myenumReportTyp As clsGlobal.enuReportTyp

    ''' <summary>
    ''' Read in OnLoad to decide which combo is enabled and in btnReport_Click to decide which IDs
    ''' are passed on; setting it after load leaves the enabled states unchanged.
    ''' </summary>
    Public Property ReportTyp() As clsGlobal.enuReportTyp
        Get
            Return myenumReportTyp
        End Get
        Set(value As clsGlobal.enuReportTyp)
            myenumReportTyp = value
        End Set
    End Property

    ''' <summary>
    ''' All queries run before MyBase.OnLoad, which raises the Load event, so
    ''' formReportParameter_Load runs only after the three tables are filled.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)

        Dim SQL As String = "SELECT M0Serien.IDSerie, M0Serien.Beschreibung, Def1Forstamt.ForstamtName, Def1ForstBetrieb.FB_Name, M0Serien.Datum, M0Serien.ExterneDatei " &
                            "FROM (DefM2ErhebungsArt INNER JOIN M0Serien ON DefM2ErhebungsArt.IDErhArt = M0Serien.ErhebungsArtID) INNER JOIN (Def1Forstamt INNER JOIN Def1ForstBetrieb ON Def1Forstamt.IDHerkunft = Def1ForstBetrieb.IDHerkunft) ON M0Serien.IDHerkunft = Def1Forstamt.IDHerkunft " &
                            "ORDER BY M0Serien.IDSerie DESC;"

        daSerie = New System.Data.OleDb.OleDbDataAdapter(SQL, clsDB.DBConnection1)
        ' AddWithKey also loads primary key information, so each filled table carries its key
        ' columns.
        daSerie.MissingSchemaAction = MissingSchemaAction.AddWithKey
        dsReport = New System.Data.DataSet
        ' The connection is opened only if it is closed and is left open afterwards, so later
        ' fills on the same connection find it open.
        If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
        daSerie.Fill(dsReport, "Serien")

        BindingSourceSerie = New System.Windows.Forms.BindingSource()
        BindingSourceSerie.DataSource = dsReport.Tables("Serien")
        BindingSourceSerie.AllowNew = False

        With ucbSerienNr
            .DataSource = BindingSourceSerie
            .SyncWithCurrencyManager = True
            .DisplayMember = "IDSerie"
            .ValueMember = "IDSerie"
            ' Binding Text to IDSerie makes the combo text follow the current row of
            ' BindingSourceSerie; btnReport_Click reads this text as the series ID.
            .DataBindings.Add("Text", BindingSourceSerie, "IDSerie")
        End With

        Dim SQL_EinzelHieb = "SELECT M1HiebID.IDHieb, M1HiebID.Jahr, Def1Forstamt.ForstamtName AS Forstamt, Def1ForstBetrieb.FB_Name AS Forstbetrieb, M1HiebID.Hieb, M1HiebID.VarInfo AS [Beschreibung / Info Variante] " &
                             "FROM (Def1Forstamt INNER JOIN Def1ForstBetrieb ON Def1Forstamt.IDHerkunft = Def1ForstBetrieb.IDHerkunft) INNER JOIN (DefM2ErhebungsArt INNER JOIN M1HiebID ON DefM2ErhebungsArt.IDErhArt = M1HiebID.M2_ErhebungsArtID) ON (Def1ForstBetrieb.IDFBNummer = M1HiebID.IDFBNummer) AND (Def1ForstBetrieb.IDHerkunft = M1HiebID.IDHerkunft) " &
                             "WHERE(((M1HiebID.IDKalkulationsart) = 1)) " &
                             "ORDER BY M1HiebID.IDHieb DESC;"

        daEinzelHieb = New System.Data.OleDb.OleDbDataAdapter(SQL_EinzelHieb, clsDB.DBConnection1)
        daEinzelHieb.MissingSchemaAction = MissingSchemaAction.AddWithKey

        ' No open check is made here; the fill relies on the connection opened before the series
        ' fill.
        daEinzelHieb.Fill(dsReport, "Einzelhieb")

        BindingSourceEinzelHieb = New System.Windows.Forms.BindingSource()
        BindingSourceEinzelHieb.DataSource = dsReport.Tables("Einzelhieb")
        BindingSourceEinzelHieb.AllowNew = False

        With ucbEinzelHieb
            .DataSource = BindingSourceEinzelHieb
            .SyncWithCurrencyManager = True
            .DisplayMember = "IDHieb"
            .ValueMember = "IDHieb"
        End With

        Dim SQL_SoTa As String = "SELECT M0Sortentafeln.IDSortentafel, M0Sortentafeln.Beschreibung, Def1Forstamt.ForstamtName AS Forstamt, Def1ForstBetrieb.FB_Name AS Forstbetrieb, Def1BaZuordnung.Germ AS Baumart, M0Sortentafeln.mBHDvon AS [von BHD], M0Sortentafeln.mBHDbis AS [bis BHD], M0Sortentafeln.Datum, M0Sortentafeln.IDSerie " &
                                 "FROM (DefM2VerteilungsBreite INNER JOIN (DefM2Formigkeit INNER JOIN (DefM2ESTHoehenstufe INNER JOIN (Def1Forstamt INNER JOIN (Def1BaZuordnung INNER JOIN M0Sortentafeln ON Def1BaZuordnung.IDBa = M0Sortentafeln.BaID) ON Def1Forstamt.IDHerkunft = M0Sortentafeln.HerkunftID) ON DefM2ESTHoehenstufe.IDHoeEST = M0Sortentafeln.HStufeID) ON DefM2Formigkeit.IDForm = M0Sortentafeln.FStufeID) ON DefM2VerteilungsBreite.IDVB = M0Sortentafeln.BHDVerteilID) INNER JOIN Def1ForstBetrieb ON Def1Forstamt.IDHerkunft = Def1ForstBetrieb.IDHerkunft " &
                                 "ORDER BY M0Sortentafeln.IDSortentafel DESC , M0Sortentafeln.Datum DESC;"

        daSoTa = New System.Data.OleDb.OleDbDataAdapter(SQL_SoTa, clsDB.DBConnection1)
        daSoTa.MissingSchemaAction = MissingSchemaAction.AddWithKey
        If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
        daSoTa.Fill(dsReport, "Sortentafel")

        BindingSourceSoTa = New System.Windows.Forms.BindingSource()
        BindingSourceSoTa.DataSource = dsReport.Tables("Sortentafel")
        BindingSourceSoTa.AllowNew = False

        With ucbSoTa
            .DataSource = BindingSourceSoTa
            .SyncWithCurrencyManager = True
            .DisplayMember = "IDSortentafel"
            ' The combo shows IDSortentafel but its value is IDSerie. For a row with IDSortentafel
            ' 12 and IDSerie 7, Text gives 12 and Value gives 7, and btnReport_Click uses both.
            .ValueMember = "IDSerie"
        End With
        ' For each of the three report types exactly one combo is enabled; any other ReportTyp
        ' value leaves all three combos disabled.
        ucbSoTa.Enabled = (ReportTyp = clsGlobal.enuReportTyp.Sortentafel)
        ucbEinzelHieb.Enabled = (ReportTyp = clsGlobal.enuReportTyp.VorkalkulationErgebnis)
        ucbSerienNr.Enabled = (ReportTyp = clsGlobal.enuReportTyp.SerieErgebnis)
        MyBase.OnLoad(e)
    End Sub

    Private Sub btnReport_Click(sender As System.Object, e As System.EventArgs) Handles btnReport.Click

        Dim frmReport As formReport
        frmReport = New formReport With {
            .MdiParent = form1HE,
            .Text = "Berichte"
        }
        ' Stays 0 when the combo text is empty; CInt raises an exception on text that is not
        ' numeric.
        Dim iSerie As Integer
        If ReportTyp = clsGlobal.enuReportTyp.SerieErgebnis Then
            If Not String.IsNullOrEmpty(ucbSerienNr.Text) Then
                iSerie = CInt(ucbSerienNr.Text)
            End If
            frmReport.IdSerie = iSerie
            frmReport.FlagSerie = True
            ' Clears any Sortentafel ID so a series report carries only the series.
            frmReport.IDSortentafel = 0
        End If
        Dim iHiebId As Integer
        If ReportTyp = clsGlobal.enuReportTyp.VorkalkulationErgebnis Then
            If Not String.IsNullOrEmpty(ucbEinzelHieb.Text) Then
                iHiebId = CInt(ucbEinzelHieb.Text)
            End If
            frmReport.HiebId = iHiebId
            ' Only HiebId is passed for this type, and FlagSerie false marks the report as not
            ' series based.
            frmReport.FlagSerie = False
        End If

        Dim iSerieId As Integer
        Dim iSoTaId As Integer
        If ReportTyp = clsGlobal.enuReportTyp.Sortentafel Then

            If Not String.IsNullOrEmpty(ucbSoTa.Text) Then
                ' Both IDs are read only when a table is shown; otherwise the report receives 0
                ' for both.
                iSerieId = CInt(ucbSoTa.Value)
                iSoTaId = CInt(ucbSoTa.Text)
            End If
            frmReport.IDSortentafel = iSoTaId
            frmReport.IdSerie = iSerieId
            frmReport.FlagSerie = True
        End If

        ' formReport receives the enum as its Integer value.
        frmReport.ReportTyp = CInt(ReportTyp)
        frmReport.Show()
        ' The report form remains open after this form closes because its parent is form1HE.
        Me.Close()

    End Sub

    Private Sub formReportParameter_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Publishes the Holzernte connection and the user work connection in global fields for use
        ' outside this form.
        clsGlobal.cnnDbHieb = clsDB.DBConnection1
        clsGlobal.cnnDbWork = clsDB.UserDBConnection1
    End Sub

    Private Sub pbtReportAbbrechen_Click(sender As System.Object, e As System.EventArgs) Handles pbtReportAbbrechen.Click
        Me.Close()
    End Sub
End Class
