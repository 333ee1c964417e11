Imports System.Reflection

''' <summary>
''' Reports through the program's forms: the main window's Reporting item opens formReportParameter,
''' which picks a harvest or a series and opens formReport as a child of the main window; the
''' report's tables are read from the viewer.
''' The harvests carry the results a calculation leaves in HIEB (harvest 9001 with results, 9002
''' without, 9003 the harvest of series 901, assortment table 801 of series 902).
''' </summary>
Public Class ReportTests

    Private Const strErgebnisse As String =
        "INSERT INTO M1HiebID(IDHieb,IDFBNummer,IDHerkunft,IDKalkulationsart,Jahr,Hieb,Variante,FaName,FbName,Revier,Hiebsflaeche_ha,M2_ErhebungsArtID,M4_OptimierungsartID,M4_EnergieHolzFlag,VarInfo) VALUES " &
        "(9001,1,1,1,2026,1,1,'Forstamt 1','Forstbetrieb 1','Revier A',2.5,1,2,-1,'mit Ergebnis'),(9002,1,1,1,2026,2,1,'Forstamt 1','Forstbetrieb 1','Revier A',1.0,1,1,0,'ohne Ergebnis'),(9003,1,1,3,2026,3,1,'Forstamt 1','Forstbetrieb 1','Revier B',1.0,1,1,0,'Serie');" &
        "INSERT INTO ResBaHieb(IDHieb,IDBa,Gesamt_Stck,mBHDArith_cmmR,mBHDGrundfl_cmmR,mHoehe_m,mVolVorrat_Vfm,VolDerb_EfmoR,VolSorte_EfmoR,BruttoErloes,Kosten,KostenFreierErloes,EHolzVol_EfmmR,EHolzVol_SrmmR,EHolzBruttoErloes,EHolzKosten,Biomasse_kg,BiomasseKomp_kg,BiomasseNichtDerbMitRinde_kg,BiomasseNadeln_kg,BiomasseStockMitRinde_kg,HStufeID,FStufeID) VALUES " &
        "(9001,1,120,32.5,33.1,27.0,0.9,96.0,88.0,5280.0,2100.0,3180.0,12.0,30.0,480.0,260.0,60000,8000,3000,1500,2000,2,3),(9001,2,40,28.0,28.6,25.0,0.7,24.0,21.0,1150.0,600.0,550.0,3.0,7.5,120.0,70.0,15000,2000,800,400,500,2,3),(9003,1,30,34.0,34.5,28.0,1.0,27.0,25.0,2274.0,700.0,1574.0,0,0,0,0,9000,1200,400,200,300,2,3);" &
        "INSERT INTO ResSorterloes(IDHieb,IDBa,IDKollektiv,IDLosNr,GueteID,HKSSorteID,HKSKlasseID,Anzahl,mDm_cmoR,mLaenge_m,Vol_EfmoR,Vol_EfmmR,PreisBetrag,NettoErloes,BruttoErloes,Biomasse_mR_kg) VALUES " &
        "(9001,1,1,1,2,1,5,100,24.0,5.0,60.0,66.0,80.0,4800,5136,30000),(9001,1,1,2,5,2,0,50,12.0,3.0,28.0,31.0,30.0,840,899,12000),(9001,2,1,1,2,1,5,40,22.0,5.0,21.0,23.0,50.0,1050,1123,9000),(9003,1,1,1,2,1,6,30,28.0,5.0,25.0,27.0,85.0,2125,2274,10000);" &
        "INSERT INTO M4Los(IDHieb,IDBa,IDKollektiv,IDLosNr,Sortiment) VALUES (9001,1,1,1,'Stammholz lang'),(9001,1,1,2,'Industrieholz');" &
        "INSERT INTO ResKostzeit(IDHieb,BaID,IDTeilarbeit,BerichtTABezeichnung,Kosten,Zeitaufwand_h,Bearbeitet_EfmoR,Flaeche_ha,Rotte,TarifName) VALUES (9001,1,10,'Fällen und Aufarbeiten',1800,40,88,2.5,1,'EST'),(9001,1,30,'Rücken',300,8,88,2.5,1,'Zeit');" &
        "INSERT INTO ResBhdVolumen(IDHieb,IDBa,IDKollektiv,BHDStufe_cmmR,Anzahl,mHoehe_m,VolDerb_EfmoR,VolDerb_EfmmR,VolVorrat_Vfm) VALUES (9001,1,1,30,70,26.0,52.0,57.0,60.0),(9001,1,1,36,50,28.5,44.0,48.0,51.0);" &
        "INSERT INTO ResKostenSorteKl(IDHieb,IDBa,IDKollektiv,IDLosNr,HKSSorteID,HKSKlasseID,Anzahl,Vol_EfmoR,Vol_EfmmR,GesErloes,GesKosten,EfmErloes,EfmKosten) VALUES (9001,1,1,1,1,5,100,60,66,4800,1400,80,23.3);" &
        "INSERT INTO ResPZZopf(IDHieb,IDBa,IDKollektiv,IDLosNr,HKSGueteID,HKSSorteID,Anzahl,Vol_EfmoR,NettoErloes,MwSt_pz,Skonto_pz) VALUES (9001,1,1,1,2,1,100,60,4800,7,2);" &
        "INSERT INTO M0Serien(IDSerie,IDHerkunft,Beschreibung,Datum,ErhebungsArtID) VALUES (901,1,'Serie Bericht','2026-12-01 00:00:00',1);" &
        "INSERT INTO M0SerienZuordnung(IDSerie,IDBestand,HiebIDNeu,Kennung,ModellHiebID,FlagMitGueten) VALUES (901,1,9003,'B1',9001,0);" &
        "INSERT INTO M0Sortentafeln(IDSortentafel,IDSerie,BaID,Beschreibung,BHDVerteilID,FStufeID,HStufeID,HerkunftID,mBHDvon,mBHDbis,Datum) VALUES (801,902,1,'Tafel Fichte',3,1,2,1,20,40,'2026-12-01 00:00:00');" &
        "INSERT INTO ResSortentafeln(IDSortentafel,IDSerie,IDHieb,IDBa,BHDVerteilID,HStufeID,FStufeID,mBHD,mHoehe,L2a,L2b,STH,IL) VALUES (801,902,9004,1,3,2,1,20,18.0,40.0,10.0,50.0,30.0),(801,902,9005,1,3,2,1,30,24.0,20.0,35.0,60.0,20.0);" &
        "INSERT INTO ResDeckungsbeitrag(IDSortentafel,IDSerie,IDHieb,IDBa,BHDVerteilID,HStufeID,FStufeID,mBHD,mHoehe,VolGesamt,ErloesGesamt,KostenGesamt,NettoGesamt) VALUES (801,902,9004,1,3,2,1,20,18.0,100,5000,2000,3000),(801,902,9005,1,3,2,1,30,24.0,100,6500,1800,4700);"

    Shared Sub New()
        ' The program folder's databases anew, then the results.
        Programm.DatenbankenNeu()
        Using p As Process = Process.Start(New ProcessStartInfo("sqlite3", "netHIEB.accdb") With {.UseShellExecute = False, .RedirectStandardInput = True, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
            p.StandardInput.Write(strErgebnisse)
            p.StandardInput.Close()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>The program's main window (the default instance the forms use), shown.</summary>
    Private Shared Function Hauptfenster() As Form
        Dim objForms As Object = GetType(form1HE).Assembly.GetType("Holzernte.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Dim frm As Form = CType(objForms.GetType().GetProperty("form1HE", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(objForms), Form)
        If Not frm.Visible Then frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A menu item by name among the menu's items (Mono's Find does not search drop-downs).</summary>
    Private Shared Function Reporting(ByVal items As ToolStripItemCollection, Optional ByVal strName As String = "ReportingToolStripMenuItem") As ToolStripMenuItem
        For Each mnu As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            If mnu.Name = strName Then Return mnu
            Dim mnuUnter As ToolStripMenuItem = Reporting(mnu.DropDownItems, strName)
            If mnuUnter IsNot Nothing Then Return mnuUnter
        Next
        Return Nothing
    End Function

    Private Shared Function Ctl(Of T As Control)(ByVal frm As Control, ByVal strName As String) As T
        Return CType(frm.Controls.Find(strName, True).Single(), T)
    End Function

    ''' <summary>
    ''' Opens formReportParameter from the Reporting item, picks in one combo and clicks "Bericht
    ''' aufrufen"; returns the report form it opens.
    ''' </summary>
    Private Shared Function BerichtAufrufen(ByVal strCombo As String, ByVal intID As Integer, Optional ByVal strText As String = Nothing) As formReport
        Dim main As Form = Hauptfenster()
        ' Each combo has its report item.
        Dim strItem As String = If(strCombo = "ucbSerienNr", "BerichtSerie", If(strCombo = "ucbSoTa", "BerichtSortentafel", "BerichtVorkalkulation"))
        Reporting(main.MainMenuStrip.Items, strItem & "ToolStripMenuItem").PerformClick()
        Application.DoEvents()
        Dim prm As formReportParameter = main.MdiChildren.OfType(Of formReportParameter)().Single()
        Dim combo As Object = Ctl(Of Control)(prm, strCombo)
        Assert.True(CBool(combo.Enabled))
        CType(combo, Control).Select()
        combo.Value = intID
        Assert.Equal(If(strText, CStr(intID)), CStr(combo.Text))
        Dim vorher As Form() = main.MdiChildren
        Ctl(Of Button)(prm, "btnReport").PerformClick()
        Application.DoEvents()
        Assert.True(prm.IsDisposed)
        Dim frm As formReport = main.MdiChildren.OfType(Of formReport)().Except(vorher.OfType(Of formReport)()).Single()
        Assert.False(frm.IsDisposed)
        Return frm
    End Function

    ''' <summary>The tables the viewer shows, by data source name.</summary>
    Private Shared Function Tabellen(ByVal frm As formReport) As Dictionary(Of String, DataTable)
        Dim tabs As TabControl = frm.Controls.Find("ReportViewer1", True).Single().Controls.OfType(Of TabControl)().Single()
        Return tabs.TabPages.Cast(Of TabPage)().ToDictionary(Function(p) p.Text, Function(p) CType(p.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable))
    End Function

    Private Shared Function Option_(ByVal frm As formReport, ByVal strOption As String, ByVal strTabelle As String) As DataTable
        Dim opt As RadioButton = Ctl(Of RadioButton)(frm, strOption)
        Assert.True(opt.Enabled, strOption)
        opt.Checked = True
        Application.DoEvents()
        Dim d As Dictionary(Of String, DataTable) = Tabellen(frm)
        Assert.True(d.ContainsKey(strTabelle), strOption & ": " & String.Join(", ", d.Keys))
        Assert.True(d(strTabelle).Rows.Count > 0, strTabelle)
        Return d(strTabelle)
    End Function

    <Fact>
    Public Sub ReportingOeffnetBerichtParameter()
        Dim main As Form = Hauptfenster()
        Dim mnu As ToolStripItem = Reporting(main.MainMenuStrip.Items)
        Reporting(main.MainMenuStrip.Items, "BerichtVorkalkulationToolStripMenuItem").PerformClick()
        Application.DoEvents()
        Dim prm As formReportParameter = main.MdiChildren.OfType(Of formReportParameter)().Single()
        Assert.False(mnu.Enabled)
        Ctl(Of Button)(prm, "pbtReportAbbrechen").PerformClick()
        Application.DoEvents()
        Assert.True(mnu.Enabled)
    End Sub

    <Fact>
    Public Sub HiebberichtZeigtJedeOptionMitIhrenDaten()
        Using m As New Meldungen
            Dim frm As formReport = BerichtAufrufen("ucbEinzelHieb", 9001)
            ' Assortments, on opening.
            Dim tblSorten As DataTable = Tabellen(frm)("dsSorten_tblSorten")
            Assert.Equal(3, tblSorten.Rows.Count)
            Assert.Equal("Fichte", tblSorten.Rows(0)("GermBA"))
            Assert.Equal("Stammholz lang", tblSorten.Rows(0)("Sortiment"))
            Assert.Equal(9001, CInt(Tabellen(frm)("dsSorten_tblHieb").Rows(0)("IDHieb")))
            ' Revenue.
            Assert.Equal(5136.0F + 899.0F + 1123.0F, Option_(frm, "optSortenErloes", "dsSorten_tblSorten").AsEnumerable().Sum(Function(r) CSng(r("BruttoErloes"))))
            Dim tblErloes As DataTable = Option_(frm, "optErntekostenfreierErloes", "dsErloesEKfrei_tblErloesEKfrei")
            Assert.Equal(3180.0F, CSng(tblErloes.Rows(0)("BruttoErloes")) - CSng(tblErloes.Rows(0)("Kosten")))
            ' Energy wood.
            Assert.Equal(12.0F, CSng(tblErloes.Rows(0)("EHolzVol_EfmmR")))
            Dim tblKlasse As DataTable = Option_(frm, "optFreierErloesSortenKlasse", "dsHksErloesEKfrei_tblHKSErloesEKfrei")
            Assert.Equal("L2a", tblKlasse.Rows(0)("HKSKlName"))
            Assert.Equal(30.0F, CSng(tblKlasse.Rows(0)("EHolzVol_SrmmR")))
            ' Stock volume.
            Dim tblStock As DataTable = Option_(frm, "optStockvolumen", "dsStockvolumen_tblStockvolumen")
            Assert.Equal(2, tblStock.Rows.Count)
            Assert.Equal(120, CInt(tblStock.Rows(0)("Gesamt_Stck")))
            ' Costs.
            Dim tblKosten As DataTable = Option_(frm, "optKostenArbeitsVolumen", "dsKostenSerie_tblKosten")
            Assert.Equal(2100.0F, tblKosten.AsEnumerable().Sum(Function(r) CSng(r("Kosten_EUR"))))
            Assert.Equal(160, CInt(Tabellen(frm)("dsKostenSerie_tblAnzAlleBA").Rows(0)("Gesamt_Stck")))
            ' Top-price optimisation (the harvest optimises by top price).
            Assert.Equal(4800.0F, CSng(Option_(frm, "optOptimierung", "dsSortenOptimierung_tblSortenOpti").Rows(0)("NettoErloes")))
            ' Nutrients: three compartments left in the stand per species.
            Dim tblUngenutzt As DataTable = Option_(frm, "optStoffgehalt", "dsStoffgehalt_tblStoffgehaltBaKompUngenutzt")
            Assert.Equal(6, tblUngenutzt.Rows.Count)
            Assert.Equal(3000.0F + 1500.0F + 2000.0F, tblUngenutzt.AsEnumerable().Where(Function(r) CShort(r("IDBa")) = 1).Sum(Function(r) CSng(r("BiomasseKomp_kg"))))
            Assert.Equal(3, Tabellen(frm)("dsStoffgehalt_tblStoffgehalt").Rows.Count)
            ' The sortentafel options belong to an assortment table.
            Assert.False(Ctl(Of RadioButton)(frm, "optSortentafel").Enabled)
            Assert.Empty(m.Texte)
            Ctl(Of Button)(frm, "Button1").PerformClick()
            Application.DoEvents()
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub SerienberichtZeigtDieHiebeDerSerie()
        Using m As New Meldungen
            Dim frm As formReport = BerichtAufrufen("ucbSerienNr", 901)
            Dim tbl As DataTable = Tabellen(frm)("dsSortenSerie_tblSortenSerie")
            Assert.Equal(1, tbl.Rows.Count)
            Assert.Equal(9003, CInt(tbl.Rows(0)("IdHieb")))
            Assert.Equal("Revier B", tbl.Rows(0)("Revier"))
            Assert.Equal(2274.0F, CSng(tbl.Rows(0)("BruttoErloes")))
            Assert.False(Ctl(Of RadioButton)(frm, "optOptimierung").Enabled)
            Assert.Empty(m.Texte)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SortentafelberichtZeigtTafelUndDeckungsbeitrag()
        Using m As New Meldungen
            ' The combo shows the table's number and holds its series.
            Dim frm As formReport = BerichtAufrufen("ucbSoTa", 902, "801")
            Dim tbl As DataTable = Tabellen(frm)("dsSortentafel_tblSortentafel")
            Assert.Equal(2, tbl.Rows.Count)
            Assert.Equal("Tafel Fichte", tbl.Rows(0)("Beschreibung"))
            Assert.Equal("Breite 3", tbl.Rows(0)("Verteilungsbreite"))
            Assert.Equal("Fichte", tbl.Rows(0)("Baumart"))
            Assert.Equal(7700.0F, Option_(frm, "optDeckungsbeitrag", "dsDeckungsbeitrag_tblDeckungsbeitrag").AsEnumerable().Sum(Function(r) CSng(r("NettoGesamt"))))
            Assert.False(Ctl(Of RadioButton)(frm, "optSorten").Enabled)
            Assert.Empty(m.Texte)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HiebOhneErgebnisseZeigtDieMeldung()
        Using m As New Meldungen
            Dim frm As formReport = BerichtAufrufen("ucbEinzelHieb", 9002)
            Assert.Contains(m.Texte, Function(t) t.Contains(formReport.strKeineErgebnisse))
            Assert.False(Tabellen(frm).ContainsKey("dsSorten_tblSorten"))
            frm.Close()
        End Using
    End Sub

End Class
