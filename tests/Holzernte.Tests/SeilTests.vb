Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Cable-line work parts (task 30) in the work costs M6: the WIND cable tariff gives minutes per
''' tree by the piece-volume step of the work part, paid by the money factors (ct per minute).
''' </summary>
<Collection("Datenbank")>
Public Class SeilTests

    Private Shared ReadOnly strHieb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netHIEB.accdb")
    Private Shared ReadOnly strWork As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netWORK.accdb")

    ''' <summary>
    ''' Harvest 1 as in BerechnungTests: spruce (20 stems) and fir (20 stems), a saw-log and a pulpwood
    ''' lot each with prices; work part 1 on cable tariff 20 (money factors 50 and 10 ct/min, time
    ''' degree 120 %, correction 1.2, 1 and 0.5 min per tree, tools 2 EUR/h) on all lots; the WIND
    ''' tariff 20 has worker (1) and chainsaw (2) minutes per tree for conifers in two steps.
    ''' </summary>
    Private Shared Sub Hieb()
        Programm.DatenbankenNeu()
        Sqlite(strHieb, "INSERT INTO M1HiebID(IDHieb,Jahr,IDHerkunft,IDFBNummer,FaName,FbName,Hieb,Variante,IDKalkulationsart,Modell,EinKZ,M2_ErhebungsArtID,M4_OptimierungsartID,M4_SortierungsartID,M4_EnergieHolzFlag,Hiebsflaeche_ha) " &
            "VALUES (1,2020,1,1,'Forstamt 1','Forstbetrieb 1',101,1,1,0,0,1,1,1,0,2);" &
            "INSERT INTO M2BaInfo(IDHieb,IDBa) VALUES (1,1),(1,2);" &
            "INSERT INTO M2BaKollInfo(IDHieb,IDBa,IDKollektiv,HoehenArtID,mHoehe_m,SchaetzartID,mBHD_cmmR,VerteilungsbreiteID,HStufeID,FStufeID,EinheitSLID,EinheitAushiebID,BHDAbrundenID,MessHoehe_m,SLaenge,Aushieb,KurvenNr,EKluppe," &
            "M3_XholzBHD_cmmR,M3_XholzAnteil_pz,M3_XholzLaenge_m,M3_KbruchAnt_pz,M3_KroneNutz_pz,M3_GueteLaengeID,M3_TLaenge_m) " &
            "VALUES (1,1,1,3,25,1,0,3,1,1,1,2,1,1.3,0,0,0,0,0,0,0,0,0,1,0),(1,2,1,3,25,1,0,3,1,1,1,2,1,1.3,0,0,0,0,0,0,0,0,0,1,0);" &
            "INSERT INTO M3GueteBHD(IDHieb,IDBa,IDKollektiv,IDBHD,IDGQual) VALUES (1,1,1,7,3),(1,2,1,7,3);" &
            "INSERT INTO M3GueteStamm(IDHieb,IDBa,IDKollektiv,IDBHD,IDGueteKoll,GueteID1,Laenge1_m,GueteID2,Laenge2_m,GueteID3,StammAnt_pz) VALUES (1,1,1,7,1,2,10,3,0,NULL,100),(1,2,1,7,1,2,10,3,0,NULL,100);" &
            "INSERT INTO M3GueteIL(IDHieb,IDBa,IDKollektiv,IDGuete,IDGQual,StammAnt_pz) VALUES (1,1,1,5,3,100),(1,2,1,5,3,100);" &
            "INSERT INTO M2BHD(IDHieb,IDBa,IDKollektiv,BHD_cmmR,Anzahl) VALUES (1,1,1,'30',10),(1,1,1,'40',10),(1,2,1,'30',20);")
        Dim strSpalten As String = "IDHieb,IDBa,IDKollektiv,IDLosNr,IDSortiment,Sortiment,HKSSorteID,GuetevonID,GueteBisID,NaechstAbschnittGute,Prioritaet,EinheitMengeID,LaengeMin_m,LaengeMax_m,LaengeRund_m," &
            "DmMin_cm,DmMax_cm,DzMin_cm,DzMax_cm,DfMin_cm,DfMax_cm,BHDMin_cm,BHDMax_cm,ZugBezGrID,ZugabeEinheit,ZugabeWert,ZugabeMin_cm,MengeMin,MengeMax," &
            "DmDzmRind,Klammerstamm,Baumfallende,KranBaum,KranWipfel,Entrindet,Mittenring,Vermessen,Abgelaengt,Gesetzt,Abgelegt,Energieholzlos"
        Dim strNull As String = ",0,0,0,0,0,0,0,0,0,0,0,0)", strIL As String = ",0,0,-1,0,0,0,0,0,0,0,0,0)"
        Sqlite(strHieb, "INSERT INTO M4Los(" & strSpalten & ") VALUES " &
            "(1,1,1,1,0,'Fi L',1,2,2,0,1,1,3,5,0.1,20,0,0,0,0,0,0,0,1,'%',1,10,0,0" & strNull & "," &
            "(1,1,1,2,0,'Fi IL',2,5,5,0,2,1,2,3,0.1,0,0,0,0,0,0,0,0,1,'%',0,0,0,0" & strIL & "," &
            "(1,2,1,3,0,'Ta L',1,2,2,0,1,1,3,5,0.1,20,0,0,0,0,0,0,0,1,'%',1,10,0,0" & strNull & "," &
            "(1,2,1,4,0,'Ta IL',2,5,5,0,2,1,2,3,0.1,0,0,0,0,0,0,0,0,1,'%',0,0,0,0" & strIL & ";" &
            "INSERT INTO M5Holzpreise(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,Sortiment,EinheitMengeID,EinheitErloesID,FlagDPreis,Dpreis,Skonto_pz,MwSt_pz,OptiDuArtID) " &
            "VALUES (1,1,1,1,2,'Fi L',1,1,-1,80,0,0,1),(1,1,1,2,5,'Fi IL',1,1,-1,30,0,0,1),(1,2,1,3,2,'Ta L',1,1,-1,70,0,0,1),(1,2,1,4,5,'Ta IL',1,1,-1,30,0,0,1);" &
            "INSERT INTO Def1TarifTabWINDStufe(IDStufe,Stufe,StueckmassVon_EfmoR,StueckmassBis_EfmoR) VALUES (1,1,0,0.5),(2,2,0.5,99);" &
            "INSERT INTO Def1TarifTabWIND(ID,TarifNr,NbLb,ArbMSNr,Stufe01,Stufe02) VALUES (1,20,1,1,8,6),(2,20,1,2,5,4);" &
            "INSERT INTO M6Teilarbeit(IDHieb,IDTeilarbeit,TeilarbeitArtID,EinsatzID,LohnformID,Flaechenanteil_pz,Begrenzung,SeilTarifID,Rotte,ESTSeilGfaktArbeiter_CtMin,ESTSeilGfaktMS_CtMin," &
            "ESTSeilZeitgrad_pz,ESTSeilZeitWerkzeug_EURh,SeilKorrFakt,SeilZuschlagAodArb,SeilZuschlagBodMS) VALUES (1,1,30,1,3,100,'0',20,1,50,10,120,2,1.2,1,0.5);" &
            "INSERT INTO M6TeilarbeitLos(IDHieb,IDTeilarbeit,IDBa,IDKollektiv,IDLosNr) VALUES (1,1,1,1,1),(1,1,1,1,2),(1,1,2,1,3),(1,1,2,1,4);")
        ' the work tab shows every field: the numbers not named above are 0, as the form saves them
        Dim strTA() As String = Sqlite(strHieb, "SELECT name FROM pragma_table_info('M6Teilarbeit') WHERE type NOT LIKE 'TEXT%'").Split(ChrW(10))
        Sqlite(strHieb, "UPDATE M6Teilarbeit SET " & String.Join(", ", strTA.Select(Function(c) c & " = coalesce(" & c & ", 0)")))
    End Sub

    Private Shared Function Wert(ByVal strDatei As String, ByVal strSql As String) As Double
        Return Double.Parse(Sqlite(strDatei, strSql), Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Sub Klick(ByVal frm As formVork, ByVal strKnopf As String)
        CType(Teil(frm, strKnopf), Button).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Oeffnen() As formVork
        Dim haupt As New form1HE
        haupt.Show()
        CType(Teil(haupt, "VorkalkulationToolStripMenuItem"), ToolStripMenuItem).PerformClick()
        Application.DoEvents()
        Dim frm As formVork = haupt.MdiChildren.OfType(Of formVork).Single()
        CType(Teil(frm, "ucbAdr"), UltraCombo).Value = 1
        CType(Teil(frm, "ucbFB"), UltraCombo).Value = 1
        CType(Teil(frm, "ucbHieb"), UltraCombo).Value = 101
        Dim ucb As UltraCombo = CType(Teil(frm, "ucbHiebID"), UltraCombo)
        ucb.Value = 1
        ucb.ToggleDropdown()
        ucb.ToggleDropdown()
        Klick(frm, "btnworkVork")
        CType(Teil(frm, "tbctrlVork"), TabControl).SelectedIndex = 5
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' The work tab's calculation (stage 5) costs the cable work part: wage = trees * (minutes of
    ''' the step * correction + surcharge) * money factor, material = chainsaw minutes likewise plus
    ''' tools per hour of work (minutes / time degree); the costs go to the lots by volume. Without a
    ''' tariff row for the work part's tariff M6 reports it and costs nothing.
    ''' </summary>
    <Fact>
    Public Sub SeillinieKostetNachWindTarif()
        Hieb()
        Using m As New Meldungen
            Dim frm As formVork = Oeffnen()
            Klick(frm, "btnBertbpgArbeit")
            Assert.Equal("6", Sqlite(strHieb, "SELECT EinKZ FROM M1HiebID"))
            Dim z() As String = Sqlite(strWork, "SELECT Stueckzahl, VolumenSorten_EfmoR FROM M6Stueckmasse WHERE IDTeilarbeit = 1 AND BaumartID = -3").Split("|"c)
            Dim n As Double = Double.Parse(z(0), Globalization.CultureInfo.InvariantCulture)
            Dim blnStufe2 As Boolean = Double.Parse(z(1), Globalization.CultureInfo.InvariantCulture) >= 0.5
            Assert.Equal(40.0, n)
            Dim dblArbMin As Double = n * (If(blnStufe2, 6, 8) * 1.2 + 1), dblMSMin As Double = n * (If(blnStufe2, 4, 5) * 1.2 + 0.5)
            Assert.Equal(dblArbMin * 0.5, Wert(strHieb, "SELECT total(Kosten) FROM ResKostzeit WHERE IDTeilarbeit = 1 AND KostenartID = 1"), 1)
            Assert.Equal(dblMSMin * 0.1 + dblArbMin / 60 / 1.2 * 2, Wert(strHieb, "SELECT total(Kosten) FROM ResKostzeit WHERE IDTeilarbeit = 1 AND KostenartID = 2"), 1)
            ' the wage rows of the lots (sold volume) share the minutes, hours and costs by volume
            Assert.Equal(dblArbMin, Wert(strWork, "SELECT total(VorgabeZeit) FROM M6ResKosten WHERE KostenartID = 1"), 1)
            Assert.Equal(dblArbMin / 60 / 1.2, Wert(strWork, "SELECT total(KostenZeit_h) FROM M6ResKosten WHERE KostenartID = 1"), 2)
            Assert.Equal(Wert(strHieb, "SELECT total(Vol_EfmoR) FROM ResSorterloes WHERE IDLosNr = 1") / Wert(strHieb, "SELECT total(Vol_EfmoR) FROM ResSorterloes WHERE IDLosNr > 0"),
                         Wert(strWork, "SELECT total(Kosten_EUR) FROM M6ResKosten WHERE KostenartID = 1 AND LosNrID = 1") / (dblArbMin * 0.5), 3)
            Assert.Empty(m.Texte)

            Sqlite(strHieb, "UPDATE M6Teilarbeit SET SeilTarifID = 21; UPDATE M1HiebID SET EinKZ = 5")
            Klick(frm, "btnBertbpgArbeit")
            Assert.Contains("M6; TeilarbeitNr = 1: kein Tarifwert im Seiltarif 21", String.Join(" | ", m.Texte))
            Assert.Equal("0", Sqlite(strHieb, "SELECT Count(*) FROM ResKostzeit WHERE IDTeilarbeit = 1"))
        End Using
    End Sub

End Class
