Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The price tab of the pre-calculation (formVork, tab "Holzpreise"): prices per lot, presets,
''' deleting, the revenue calculation (M5) and the export; the energy-wood use of the harvest.
''' </summary>
Public Class PreiseTests

    Private Shared ReadOnly strHieb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netHIEB.accdb")

    ''' <summary>
    ''' Harvest 1 as the stages up to M4 leave it (results per collective and species included): one spruce collective, lot 1 (grade B, class
    ''' L2a, 10 Efm) and lot 2 (grade IL, 4 Efm) with their price rows and sorting results.
    ''' </summary>
    Private Shared Sub Hieb()
        Programm.DatenbankenNeu()
        Sqlite(strHieb, "INSERT INTO M1HiebID(IDHieb,Jahr,IDHerkunft,IDFBNummer,FaName,FbName,Hieb,Variante,IDKalkulationsart,Modell,EinKZ,M4_OptimierungsartID,M4_SortierungsartID,M4_EnergieHolzFlag) " &
            "VALUES (1,2020,1,1,'Forstamt 1','Forstbetrieb 1',101,1,1,0,0,1,1,-1);" &
            "INSERT INTO M2BaInfo(IDHieb,IDBa) VALUES (1,1);" &
            "INSERT INTO M2BaKollInfo(IDHieb,IDBa,IDKollektiv,HoehenArtID,mHoehe_m,SchaetzartID,mBHD_cmmR,VerteilungsbreiteID,HStufeID,FStufeID,EinheitSLID,EinheitAushiebID,BHDAbrundenID,MessHoehe_m,SLaenge,Aushieb,KurvenNr,EKluppe) VALUES (1,1,1,3,25,2,30,1,1,1,1,2,1,1.3,0,0,0,0);" &
            "INSERT INTO M4Los(IDHieb,IDBa,IDKollektiv,IDLosNr,IDSortiment,Sortiment,HKSSorteID,EinheitMengeID,Prioritaet) VALUES (1,1,1,1,0,'Fi L',1,1,1),(1,1,1,2,0,'Fi IL',2,7,2);" &
            "INSERT INTO M5Holzpreise(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,Sortiment,EinheitMengeID,EinheitErloesID,FlagDPreis,Dpreis,Skonto_pz,MwSt_pz,Vol_EfmoR,Vol_EfmmR,OptiDuArtID) " &
            "VALUES (1,1,1,1,2,'Fi L',1,1,0,0,0,0,10,11,1),(1,1,1,2,5,'Fi IL',7,1,0,0,0,0,4,4.4,1);" &
            "INSERT INTO ResBaKollHieb(IDHieb,IDBa,IdKollektiv) VALUES (1,1,1); INSERT INTO ResBaHieb(IDHieb,IDBa) VALUES (1,1);" &
            "INSERT INTO ResSorterloes(IDHieb,IDBa,IDKollektiv,IDLosNr,GueteID,HKSKlasseID,Vol_EfmoR) VALUES (1,1,1,1,2,5,10),(1,1,1,2,5,0,4);")
    End Sub

    ''' <summary>
    ''' Opens harvest 1 in a pre-calculation window of the main window and goes to the price tab
    ''' (the stages up to M4 counted as done).
    ''' </summary>
    Private Shared Function Oeffnen() As formVork
        Dim haupt As New form1HE
        haupt.Show()
        Dim frm As New formVork With {.Text = "Vorkalkulation", .MdiParent = haupt}
        frm.Show()
        Application.DoEvents()
        CType(Teil(frm, "ucbAdr"), UltraCombo).Value = 1
        CType(Teil(frm, "ucbFB"), UltraCombo).Value = 1
        CType(Teil(frm, "ucbHieb"), UltraCombo).Value = 101
        Dim ucb As UltraCombo = CType(Teil(frm, "ucbHiebID"), UltraCombo)
        ucb.Value = 1
        ucb.ToggleDropdown()
        ucb.ToggleDropdown()
        CType(Teil(frm, "btnworkVork"), Button).PerformClick()
        Sqlite(strHieb, "UPDATE M1HiebID SET EinKZ = 4")
        CType(Teil(frm, "tbctrlVork"), TabControl).SelectedIndex = 4
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Preise(ByVal frm As formVork) As UltraGrid
        Return CType(Teil(frm, "ugrPreise"), UltraGrid)
    End Function

    Private Shared Sub Klick(ByVal frm As formVork, ByVal strKnopf As String)
        CType(Teil(frm, strKnopf), Button).PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PreiseEingebenSpeichernUndWiederLaden()
        Hieb()
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Dim ugr As UltraGrid = Preise(frm)
            Assert.Equal(2, ugr.Rows.Count)
            ugr.Rows(0).Cells("FlagDPreis").Value = True
            ugr.Rows(0).Cells("DPreis").Value = 55.5
            ugr.Rows(0).Cells("Skonto_pz").Value = 2
            ugr.ActiveRow = ugr.Rows(1)
            ugr.Rows(1).Cells("MwSt_pz").Value = 7
            ugr.UpdateData()
            frm.Close()
            Assert.Equal("-1|55.5|2", Sqlite(strHieb, "SELECT FlagDPreis, printf('%g', Dpreis), printf('%g', Skonto_pz) FROM M5Holzpreise WHERE IDLosNr = 1"))
            Assert.Equal("7", Sqlite(strHieb, "SELECT printf('%g', MwSt_pz) FROM M5Holzpreise WHERE IDLosNr = 2"))

            ugr = Preise(Oeffnen())
            Assert.Equal(2, ugr.Rows.Count)
            Assert.True(CBool(ugr.Rows(0).Cells("FlagDPreis").Value))
            Assert.Equal(55.5, CDbl(ugr.Rows(0).Cells("DPreis").Value), 3)
            Assert.Equal(7.0, CDbl(ugr.Rows(1).Cells("MwSt_pz").Value), 3)
            Assert.Empty(m.Texte)
        End Using
    End Sub

    ''' <summary>
    ''' Lot 1's prices (with a class price and a deduction) are stored as a preset, and the preset
    ''' taken over into lot 2: its prices, class price and deduction follow, its volumes stay. A beech
    ''' row chosen next keeps its prices when the preset list is closed without a pick.
    ''' </summary>
    <Fact>
    Public Sub PreisreiheAblegenUndUebernehmen()
        Hieb()
        Sqlite(strHieb, "UPDATE M5Holzpreise SET Skonto_pz = 3, MwSt_pz = 19, Kaeufer = 'Sägewerk' WHERE IDLosNr = 1;" &
            "INSERT INTO M5KLPreise(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,HKSKlID,Preis) VALUES (1,1,1,1,2,5,80);" &
            "INSERT INTO M5ZuAbschlag(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,IDZuAb,Abschlag) VALUES (1,1,1,1,2,1,10);" &
            "INSERT INTO M5Holzpreise(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,Sortiment,EinheitMengeID,EinheitErloesID,FlagDPreis,Dpreis,Skonto_pz,MwSt_pz,Vol_EfmoR,Vol_EfmmR,OptiDuArtID) VALUES (1,2,1,1,2,'Bu L',1,1,-1,60,1,7,5,5.5,1);")
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Dim ugr As UltraGrid = Preise(frm)
            ugr.ActiveRow = ugr.Rows(0)
            Klick(frm, "btnVorgtbpgvorPreis")
            Assert.Equal("1|1|1|2|Fi L|3|19|Sägewerk|0|0", Sqlite(strHieb, "SELECT IDPreis, BaID, HKSSorteID, GueteID, Sortiment, printf('%g', Skonto_pz), printf('%g', MwSt_pz), Kaeufer, INAKT, WZPreisKZ FROM Vor5Holzpreise"))
            Assert.Equal("1|5|80", Sqlite(strHieb, "SELECT IDPreis, HKSKlID, printf('%g', Preis) FROM Vor5KLPreise"))
            Assert.Equal("1|1|10", Sqlite(strHieb, "SELECT IDPreis, IDZuAB, printf('%g', Abschlag) FROM Vor5ZuAbschlag"))

            ugr.ActiveRow = ugr.Rows(1)
            Dim ucb As UltraCombo = CType(Teil(frm, "ucbVorPreis"), UltraCombo)
            ucb.Value = 1
            ucb.ToggleDropdown()
            ucb.ToggleDropdown()
            Application.DoEvents()
            Assert.Equal("1|3|19|Sägewerk|4", Sqlite(strHieb, "SELECT IDPreis, printf('%g', Skonto_pz), printf('%g', MwSt_pz), Kaeufer, printf('%g', Vol_EfmoR) FROM M5Holzpreise WHERE IDLosNr = 2"))
            Assert.Equal("5|80", Sqlite(strHieb, "SELECT HKSKlID, printf('%g', Preis) FROM M5KLPreise WHERE IDLosNr = 2"))
            Assert.Equal("1|10", Sqlite(strHieb, "SELECT IDZuAb, printf('%g', Abschlag) FROM M5ZuAbschlag WHERE IDLosNr = 2"))

            ugr.ActiveRow = ugr.Rows(2)
            ucb.ToggleDropdown()
            ucb.ToggleDropdown()
            Application.DoEvents()
            Assert.Equal("|-1|60|1|7|0", Sqlite(strHieb, "SELECT IDPreis, FlagDPreis, printf('%g', Dpreis), printf('%g', Skonto_pz), printf('%g', MwSt_pz), (SELECT Count(*) FROM M5KLPreise WHERE IDBa = 2) FROM M5Holzpreise WHERE IDBa = 2"))
            Assert.Empty(m.Texte)
        End Using
    End Sub

    ''' <summary>
    ''' Deleting a price row takes its class prices and deductions along; the other lot stays.
    ''' </summary>
    <Fact>
    Public Sub PreiszeileLoeschen()
        Hieb()
        Sqlite(strHieb, "INSERT INTO M5KLPreise(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,HKSKlID,Preis) VALUES (1,1,1,1,2,5,80);" &
            "INSERT INTO M5ZuAbschlag(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,IDZuAb,Abschlag) VALUES (1,1,1,1,2,1,10);")
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Dim ugr As UltraGrid = Preise(frm)
            ugr.ActiveRow = ugr.Rows(0)
            Klick(frm, "pbtDeletePreis")
            Assert.Equal(1, ugr.Rows.Count)
            Assert.Equal("2", Sqlite(strHieb, "SELECT group_concat(IDLosNr) FROM M5Holzpreise"))
            Assert.Equal("0|0", Sqlite(strHieb, "SELECT (SELECT Count(*) FROM M5KLPreise), (SELECT Count(*) FROM M5ZuAbschlag)"))
            Assert.Single(m.Texte)
        End Using
    End Sub

    ''' <summary>
    ''' "speichern/berechnen" runs M5: the revenue is price times volume (lot 1 by its average
    ''' price, lot 2 by its class price less the deduction). A changed price sets the stage back
    ''' to 4, and the next calculation follows it.
    ''' </summary>
    <Fact>
    Public Sub ErloesBerechnenFolgtDenPreisen()
        Hieb()
        Sqlite(strHieb, "UPDATE M5Holzpreise SET FlagDPreis = -1, Dpreis = 50 WHERE IDLosNr = 1;" &
            "INSERT INTO M5KLPreise(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,HKSKlID,Preis) VALUES (1,1,1,2,5,0,30);" &
            "INSERT INTO M5ZuAbschlag(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,IDZuAb,Abschlag) VALUES (1,1,1,2,5,1,10);")
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Klick(frm, "btnbertbpgvorPreis")
            Assert.Equal("500|108", Sqlite(strHieb, "SELECT (SELECT printf('%g', NettoErloes) FROM ResSorterloes WHERE IDLosNr = 1), (SELECT printf('%g', NettoErloes) FROM ResSorterloes WHERE IDLosNr = 2)"))
            Assert.Equal("5", Sqlite(strHieb, "SELECT EinKZ FROM M1HiebID"))

            Dim ugr As UltraGrid = Preise(frm)
            ugr.Rows(0).Cells("DPreis").Value = 60
            ugr.UpdateData()
            Assert.Equal("4", Sqlite(strHieb, "SELECT EinKZ FROM M1HiebID"))
            Klick(frm, "btnbertbpgvorPreis")
            Assert.Equal("600|5", Sqlite(strHieb, "SELECT (SELECT printf('%g', NettoErloes) FROM ResSorterloes WHERE IDLosNr = 1), (SELECT EinKZ FROM M1HiebID)"))
            Assert.Empty(m.Texte)
        End Using
    End Sub

    ''' <summary>
    ''' A VAT rate over 100 % is an error of the price check: no revenue is calculated, the stage
    ''' stays at 4 and the error list shows the lot.
    ''' </summary>
    <Fact>
    Public Sub FalscheMehrwertsteuerVerhindertBerechnung()
        Hieb()
        Sqlite(strHieb, "UPDATE M5Holzpreise SET FlagDPreis = -1, Dpreis = 50, MwSt_pz = 119 WHERE IDLosNr = 1")
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Klick(frm, "btnbertbpgvorPreis")
            Assert.Equal("|4", Sqlite(strHieb, "SELECT (SELECT NettoErloes FROM ResSorterloes WHERE IDLosNr = 1), (SELECT EinKZ FROM M1HiebID)"))
            Dim rtb As RichTextBox = CType(Teil(frm, "rtbError"), RichTextBox)
            Assert.Contains("FEHLER: Baumart 1, Kollektiv 1, Los 1 (Fi L): MwSt_pz", rtb.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PreistabelleExportieren()
        Hieb()
        Dim strDatei As String = Path.Combine(clsDB.strEXCELExportPath.Replace("\"c, Path.DirectorySeparatorChar), "Holzpreise.xls")
        Directory.CreateDirectory(Path.GetDirectoryName(strDatei))
        File.Delete(strDatei)
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Klick(frm, "btnExceltbpgvorPreis")
            Assert.Contains("Fi IL", File.ReadAllText(strDatei))
            Assert.Contains("Datei exportiert nach", Assert.Single(m.Texte))
        End Using
    End Sub

    ''' <summary>
    ''' The energy-wood use per species group, entered in the grid of the harvest information, is
    ''' saved with the harvest and sets the stage back to 1.
    ''' </summary>
    <Fact>
    Public Sub EnergieholzNutzungSpeichern()
        Hieb()
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            CType(Teil(frm, "tbctrlVork"), TabControl).SelectedIndex = 0
            Application.DoEvents()
            Dim ugr As UltraGrid = CType(Teil(frm, "ugrEnergie"), UltraGrid)
            Dim tbl As DataTable = CType(ugr.DataSource, DataTable)
            frm.BindingContext(tbl).AddNew()
            ugr.ActiveRow.Cells("IDBaGr").Value = 2
            ugr.ActiveRow.Cells("DerbholzNutz_pz").Value = 40
            ugr.ActiveRow.Cells("ReisigNutz_pz").Value = 20
            ugr.UpdateData()
            Assert.Equal("1|2|40|20|1", Sqlite(strHieb, "SELECT M4EnergieHolzNutzung.IDHieb, IDBaGr, DerbholzNutz_pz, ReisigNutz_pz, EinKZ FROM M4EnergieHolzNutzung, M1HiebID"))
            Assert.Empty(m.Texte)
        End Using
    End Sub

End Class
