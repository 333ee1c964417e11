''' <summary>
''' Report loading: each option reads the results of the harvest, series or assortment table into
''' its report DataSet and hands the tables to ReportViewer1.
''' </summary>
Partial Public Class formReport

    ' Head of a harvest, as the report tables name it.
    Private Const strHiebKopf As String = "h.IDHerkunft, h.IDFBNummer, h.Jahr, h.Hieb, h.Variante, h.Betriebsklasse, h.Revier, h.Distr, h.Abt, h.Be, h.Teilflaeche, h.Hiebsflaeche_ha, h.FaName, h.FbName"

    ''' <summary>
    ''' Zeige shows this text when a report's result table comes back without rows.
    ''' </summary>
    Public Const strKeineErgebnisse As String = "Für diese Auswahl liegen keine Ergebnisse vor. Bitte zuerst die Berechnung ausführen."

    ''' <summary>
    ''' The report is made here on the client: the viewer drops the data of the previous report.
    ''' </summary>
    Private Sub LoadReportByClient()
        ' The data sources are cleared so that tables bound for the previous option do not stay in
        ' the viewer.
        ReportViewer1.LocalReport.DataSources.Clear()
    End Sub

    ''' <summary>Assortments of one harvest (dsSorten).</summary>
    Private Sub ReportSorten(ByVal intHiebID As Integer)
        ' The harvest head and the assortment rows are read by the same harvest ID into two tables
        ' of one DataSet.
        Dim ds As New dsSorten
        LeseHieb(ds.tblHieb, False, intHiebID)
        Lese(ds.tblSorten, SqlSorten(HiebFilter("r.IDHieb", False)), intHiebID)
        Zeige(ds, ds.tblSorten)
    End Sub

    ''' <summary>Assortments of the harvests of a series (dsSortenSerie).</summary>
    Private Sub ReportSortenSerie(ByVal intIdSerie As Integer)
        Dim ds As New dsSortenSerie
        ' The single ? takes the series ID, and no head table is filled for this report.
        Lese(ds.tblSortenSerie, SqlSorten(HiebFilter("r.IDHieb", True)), intIdSerie)
        Zeige(ds, ds.tblSortenSerie)
    End Sub

    ''' <summary>
    ''' All ten report options share this handler, and sender picks the report.
    ''' </summary>
    Private Sub optBericht_CheckedChanged(sender As Object, e As EventArgs) Handles optSortenErloes.CheckedChanged, optKostenArbeitsVolumen.CheckedChanged, optErntekostenfreierErloes.CheckedChanged, optFreierErloesSortenKlasse.CheckedChanged, optStockvolumen.CheckedChanged, optOptimierung.CheckedChanged, optSortentafel.CheckedChanged, optDeckungsbeitrag.CheckedChanged, optEingangswerte.CheckedChanged, optStoffgehalt.CheckedChanged
        ' CheckedChanged also fires for the option being unchecked.
        If Not DirectCast(sender, RadioButton).Checked Then Exit Sub
        Try
            LoadReportByClient()
            ReportViewer1.Clear()
            ' Every ? in the harvest queries below gets this one value: the series ID in series
            ' mode, else the harvest ID. The two Sortentafel reports pass IDSortentafel instead.
            Dim intID As Integer = If(FlagSerie, IdSerie, HiebId)
            ' Built once for the branches below. For a single harvest it is "r.IDHieb = ?".
            Dim strHieb As String = HiebFilter("r.IDHieb", FlagSerie)
            If sender Is optSortenErloes Then
                ' Goes through the helpers, which build their own filter.
                If FlagSerie Then ReportSortenSerie(IdSerie) Else ReportSorten(HiebId)
            ElseIf sender Is optKostenArbeitsVolumen Then
                Dim ds As New dsKostenSerie
                ' The inner join to M1HiebID keeps only costs that have a harvest head. The left
                ' join adds species results where IDHieb and BaID match and leaves them empty
                ' otherwise. The aliases rename columns to the dataset's column names.
                Lese(ds.tblKosten, "SELECT r.*, r.Flaeche_ha AS FlaecheTeilarbeit_ha, r.Kosten AS Kosten_EUR, r.Verdienst AS Verdienst_EUR, b.Gesamt_Stck, b.mBHDArith_cmmR, b.mBHDGrundfl_cmmR, b.mHoehe_m, b.mVolVorrat_Vfm AS mVolVorrat_VfmmR, b.VolSorte_EfmoR, b.EHolzVol_SrmmR, " & strHiebKopf &
                     " FROM (ResKostzeit AS r INNER JOIN M1HiebID AS h ON r.IDHieb = h.IDHieb) LEFT JOIN ResBaHieb AS b ON (r.IDHieb = b.IDHieb AND r.BaID = b.IDBa) WHERE " & strHieb & " ORDER BY r.IDHieb, r.BaID, r.IDTeilarbeit", intID)
                ' Sums the tree counts over all species, one row per harvest.
                Lese(ds.tblAnzAlleBA, "SELECT r.IDHieb, Sum(r.Gesamt_Stck) AS Gesamt_Stck FROM ResBaHieb AS r WHERE " & strHieb & " GROUP BY r.IDHieb", intID)
                Zeige(ds, ds.tblKosten)
            ElseIf sender Is optErntekostenfreierErloes Then
                Dim ds As New dsErloesEKfrei
                Lese(ds.tblErloesEKfrei, "SELECT r.*, " & strHiebKopf & " FROM ResBaHieb AS r INNER JOIN M1HiebID AS h ON r.IDHieb = h.IDHieb WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa", intID)
                Zeige(ds, ds.tblErloesEKfrei)
            ElseIf sender Is optFreierErloesSortenKlasse Then
                Dim ds As New dsHksErloesEKfrei
                ' Lots are matched on harvest, species, collective and lot number. A missing lot
                ' leaves Sortiment empty.
                Lese(ds.tblHKSErloesEKfrei, "SELECT r.*, l.Sortiment, b.EHolzKosten, b.EHolzVol_SrmmR, b.EHolzVol_EfmmR, b.EHolzBruttoErloes, " & strHiebKopf &
                     " FROM ((ResKostenSorteKl AS r INNER JOIN M1HiebID AS h ON r.IDHieb = h.IDHieb) LEFT JOIN ResBaHieb AS b ON (r.IDHieb = b.IDHieb AND r.IDBa = b.IDBa)) LEFT JOIN M4Los AS l ON (r.IDHieb = l.IDHieb AND r.IDBa = l.IDBa AND r.IDKollektiv = l.IDKollektiv AND r.IDLosNr = l.IDLosNr) WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa, r.IDLosNr, r.HKSKlasseID", intID)
                Zeige(ds, ds.tblHKSErloesEKfrei)
            ElseIf sender Is optStockvolumen Then
                Dim ds As New dsStockvolumen
                Lese(ds.tblStockvolumen, "SELECT r.*, b.Gesamt_Stck, b.mBHDArith_cmmR, b.mBHDGrundfl_cmmR, b.HStufeID AS HStufe, b.FStufeID AS FStufe, " & strHiebKopf &
                     " FROM (ResBhdVolumen AS r INNER JOIN M1HiebID AS h ON r.IDHieb = h.IDHieb) LEFT JOIN ResBaHieb AS b ON (r.IDHieb = b.IDHieb AND r.IDBa = b.IDBa) WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa, r.IDKollektiv, r.BHDStufe_cmmR", intID)
                Zeige(ds, ds.tblStockvolumen)
            ElseIf sender Is optOptimierung Then
                Dim ds As New dsSortenOptimierung
                LeseHieb(ds.tblHieb, FlagSerie, intID)
                ' No join to M1HiebID here, so the head comes only from the tblHieb read above.
                Lese(ds.tblSortenOpti, "SELECT r.*, r.HKSGueteID AS GueteID, r.HKSSorteID AS HksSorteID, r.MwSt_pz AS MwSt_Pz, r.Skonto_pz AS Skonto_Pz, l.Sortiment, b.Gesamt_Stck, b.mBHDArith_cmmR, b.mBHDGrundfl_cmmR, b.mVolVorrat_Vfm, b.HStufeID, b.FStufeID" &
                     " FROM (ResPZZopf AS r LEFT JOIN ResBaHieb AS b ON (r.IDHieb = b.IDHieb AND r.IDBa = b.IDBa)) LEFT JOIN M4Los AS l ON (r.IDHieb = l.IDHieb AND r.IDBa = l.IDBa AND r.IDKollektiv = l.IDKollektiv AND r.IDLosNr = l.IDLosNr) WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa, r.IDLosNr", intID)
                Zeige(ds, ds.tblSortenOpti)
            ElseIf sender Is optSortentafel Then
                Dim ds As New dsSortentafel
                ' This report and the next are chosen by IDSortentafel, not by harvest or series.
                Lese(ds.tblSortentafel, "SELECT r.*, t.Beschreibung, v.Germ AS Verteilungsbreite FROM (ResSortentafeln AS r LEFT JOIN M0Sortentafeln AS t ON r.IDSortentafel = t.IDSortentafel) LEFT JOIN DefM2VerteilungsBreite AS v ON r.BHDVerteilID = v.IDVB WHERE r.IDSortentafel = ? ORDER BY r.IDBa, r.mBHD", IDSortentafel)
                Zeige(ds, ds.tblSortentafel)
            ElseIf sender Is optDeckungsbeitrag Then
                Dim ds As New dsDeckungsbeitrag
                Lese(ds.tblDeckungsbeitrag, "SELECT r.* FROM ResDeckungsbeitrag AS r WHERE r.IDSortentafel = ? ORDER BY r.IDBa, r.mBHD", IDSortentafel)
                Zeige(ds, ds.tblDeckungsbeitrag)
            ElseIf sender Is optEingangswerte Then
                ' The input values: the harvest's parameters per species, with the short wood report.
                Dim strSQL As String = "SELECT r.IDHieb, r.IDBa AS BaID, " & strHiebKopf & " FROM ResBaHieb AS r INNER JOIN M1HiebID AS h ON r.IDHieb = h.IDHieb WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa"
                ' The same query fills both DataSets. Only the parameter table is checked for
                ' being empty, because the second call passes Nothing.
                Dim dsParameter As New dsHiebParameter
                Lese(dsParameter.tblHieb, strSQL, intID)
                Dim ds As New dsKurzholz
                Lese(ds.tblKurzholz, strSQL, intID)
                Zeige(dsParameter, dsParameter.tblHieb)
                Zeige(ds, Nothing)
            ElseIf sender Is optStoffgehalt Then
                Dim ds As New dsStoffgehalt
                ' In series mode this loops over the series' harvest IDs; otherwise it uses a
                ' one-item list with HiebId.
                For Each intHieb As Integer In If(FlagSerie, clsDB.GetSerienHiebIdListe(IdSerie), New ArrayList From {HiebId})
                    ' The compartments left in the stand are worked out into WORK, harvest by harvest.
                    ReportStoffgehaltDatenAufbereitenIV(intHieb)
                    ' This read uses the WORK connection with the harvest ID. The reads below use
                    ' HIEB through Lese.
                    clsDB.ReadReport(clsGlobal.cnnDbWork, "SELECT * FROM ReportStoffgehaltBaKompUngenutzt WHERE IDHieb = ? ORDER BY IDBa, IDKompartimentBericht", intHieb, ds.tblStoffgehaltBaKompUngenutzt)
                Next
                LeseHieb(ds.tblHieb, FlagSerie, intID)
                Lese(ds.tblStoffgehalt, SqlSorten(strHieb), intID)
                Lese(ds.tblResBaHieb, "SELECT r.* FROM ResBaHieb AS r WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa", intID)
                Zeige(ds, ds.tblStoffgehalt)
            End If
            ' The report is rendered only after the data sources of the chosen option have been
            ' added.
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' ex.ToString also carries the stack trace into the log.
            ProtokollEintragSchreiben(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the report form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The harvests of a report: the one harvest, or those of the series (both given by one ?).
    ''' </summary>
    Private Shared Function HiebFilter(ByVal strSpalte As String, ByVal blnSerie As Boolean) As String
        ' Example: HiebFilter("h.IDHieb", True) gives h.IDHieb IN (SELECT HiebIDNeu FROM
        ' M0SerienZuordnung WHERE IDSerie = ?).
        If blnSerie Then Return strSpalte & " IN (SELECT HiebIDNeu FROM M0SerienZuordnung WHERE IDSerie = ?)"
        Return strSpalte & " = ?"
    End Function

    ''' <summary>The assortments with their lot, the species results and the harvest head.</summary>
    Private Shared Function SqlSorten(ByVal strHieb As String) As String
        ' The energy wood flag is aliased EnergieHolzFlag here, while LeseHieb names it
        ' FlagEnergieHolz. Each matches its own DataSet column.
        Return "SELECT r.*, l.Sortiment, b.Gesamt_Stck, b.mBHDArith_cmmR, b.mBHDGrundfl_cmmR, b.mVolVorrat_Vfm, b.HStufeID, b.FStufeID, h.M4_EnergieHolzFlag AS EnergieHolzFlag, " & strHiebKopf &
               " FROM ((ResSorterloes AS r INNER JOIN M1HiebID AS h ON r.IDHieb = h.IDHieb) LEFT JOIN ResBaHieb AS b ON (r.IDHieb = b.IDHieb AND r.IDBa = b.IDBa)) LEFT JOIN M4Los AS l ON (r.IDHieb = l.IDHieb AND r.IDBa = l.IDBa AND r.IDKollektiv = l.IDKollektiv AND r.IDLosNr = l.IDLosNr)" &
               " WHERE " & strHieb & " ORDER BY r.IDHieb, r.IDBa, r.IDKollektiv, r.IDLosNr"
    End Function

    Private Shared Sub LeseHieb(ByVal tblHieb As DataTable, ByVal blnSerie As Boolean, ByVal intID As Integer)
        ' Reads only head rows from M1HiebID, one per harvest of the filter.
        Lese(tblHieb, "SELECT h.IDHieb, " & strHiebKopf & ", h.M4_EnergieHolzFlag AS FlagEnergieHolz FROM M1HiebID AS h WHERE " & HiebFilter("h.IDHieb", blnSerie), intID)
    End Sub

    ''' <summary>
    ''' Reads a report table from HIEB and fills its name columns with the program's name readers.
    ''' </summary>
    Private Shared Sub Lese(ByVal tbl As DataTable, ByVal strSQL As String, ByVal intID As Integer)
        ' After the read, every cell is checked. Column names are compared in lower case, so
        ' GermBa and germba both match.
        clsDB.ReadReport(clsGlobal.cnnDbHieb, strSQL, intID, tbl)
        For Each row As DataRow In tbl.Rows
            For Each col As DataColumn In tbl.Columns
                Dim objID As Object = Nothing
                Select Case col.ColumnName.ToLowerInvariant()
                    Case "germba", "baumart"
                        ' IDBa is tried first and BaID second, because some queries alias the
                        ' species ID to BaID. When no ID is found the column keeps the value that
                        ' was read.
                        objID = Wert(row, "IDBa", "BaID")
                        ' CShort needs the ID to fit in Int16. A larger value throws, which ends
                        ' in the option handler's Catch.
                        If objID IsNot Nothing Then row(col) = clsDB.FnGetBaumartName(CShort(objID), clsDB.strSprache)
                    Case "guetename"
                        objID = Wert(row, "GueteID")
                        If objID IsNot Nothing Then row(col) = clsDB.FnGetGueteName(CShort(objID))
                    ' Three column names share the assortment name lookup.
                    Case "hkssortename", "hkssortegerm", "sorte"
                        objID = Wert(row, "HksSorteID")
                        If objID IsNot Nothing Then row(col) = clsDB.FnGetHksSorteName(CShort(objID))
                    Case "hksklname"
                        objID = Wert(row, "HksKlasseID")
                        If objID IsNot Nothing Then row(col) = clsDB.GetHksKlasseName(CShort(objID))
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the first listed column that exists and is not DBNull, else Nothing. For example,
    ''' IDBa null and BaID 5 give 5.
    ''' </summary>
    Private Shared Function Wert(ByVal row As DataRow, ByVal ParamArray strSpalten() As String) As Object
        For Each strSpalte As String In strSpalten
            If row.Table.Columns.Contains(strSpalte) AndAlso Not IsDBNull(row(strSpalte)) Then Return row(strSpalte)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Hands the filled tables of ds to the viewer as "DataSet_Table"; shows the form's message when
    ''' the report's result table is empty.
    ''' </summary>
    Private Sub Zeige(ByVal ds As DataSet, ByVal tblErgebnis As DataTable)
        ' After the message, the tables are still handed over.
        If tblErgebnis IsNot Nothing AndAlso tblErgebnis.Rows.Count = 0 Then MsgBox(strKeineErgebnisse, MsgBoxStyle.Information, Me.Text)
        For Each tbl As DataTable In ds.Tables
            ' Empty tables are left out. The source name joins the DataSet and table names, for
            ' example dsSorten_tblSorten. ReportViewer matches data sources to the report by this
            ' name.
            If tbl.Rows.Count > 0 Then ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource(ds.DataSetName & "_" & tbl.TableName, tbl))
        Next
    End Sub

End Class
