' Load handler for formVork. It resets the form's counters and flags, positions and configures the
' controls, then fills a single DataSet, dsvork, with many lookup tables and binds them to
' UltraCombo, drop-down and grid controls. The steps run in a fixed order: the mode is read from
' Me.Text, key mappings are set, readForstamt acts as a gate, and default IDs are read through
' readstandard. After that, adapters over DBConnection1 fill dsvork, and two scalar reads run over
' DBConnection2. Several tables are filled more than once under different names so that controls
' bound to them keep separate current rows, and any exception ends the loading in the Catch while
' Finally restores the cursor.
Imports System.Math
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the field resets before the Try block are outside error handling. A failure at any
    ''' statement inside Try keeps those resets but skips every statement after the failing one.
    ''' </summary>
    Private Sub formVork_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A new DataSet is needed because each Fill below creates a table by name. Filling into a
        ' name that already exists would merge the rows into the old table rather than create a
        ' new one.
        dsvork = New DataSet
        cTeilarbeit = New clsTeilarbeit
        ' Both cost objects receive the same cTeilarbeit instance, so it has to be created on the
        ' line before, and its state is shared between the time and piece cost objects.
        cKostenZeit = New clsKosten.Zeit(cTeilarbeit)
        cKostenStueck = New clsKosten.Stueck(cTeilarbeit)
        M6Plausi = New clsPlausiM6(True, True)
        ' These counters start at zero on every load, except intBHD, which starts at 999. intKoll
        ' is replaced further down by the Standard row of Def1BaKollektiv, but only when
        ' readForstamt succeeds.
        inthieb = 0
        intBA = 0 'Laufvariable Baumart
        intKoll = 0 'Kollektiv
        intBHD = 999
        intGueteKoll = 0  'Summe der Güten im Kollektiv
        intkollsum = 0 'Summe Kollektiv
        intsum = 0
        intcopyhieb = 0
        intherkunft = 0

        Try
            ' Height and width are set before the window is maximized, so they become the window's
            ' normal size when it is restored.
            Me.Height = 734
            Me.Width = 1016
            Me.WindowState = FormWindowState.Maximized
            ' Several group boxes share a position: grpEST, grpZeitlohn and grpStckLohn at (335,
            ' 177), grpStSaEST and grpTarifInfo at (335, 200), and grpZuschlagB and grpZuBAufarb
            ' at (335, 350). Boxes at the same point overlap whenever more than one of them is
            ' visible.
            Me.tbctrlVork.Size = New System.Drawing.Size(1000, 580)
            Me.grpEST.Location = New System.Drawing.Point(335, 177)
            Me.grpStSaEST.Location = New System.Drawing.Point(335, 200)
            Me.grpZeitlohn.Location = New System.Drawing.Point(335, 177)
            Me.grpStckLohn.Location = New System.Drawing.Point(335, 177)
            Me.grpRotte.Location = New System.Drawing.Point(335, 429)
            Me.grpTALos.Location = New System.Drawing.Point(160, 390)
            Me.grpZuschlagB.Location = New System.Drawing.Point(335, 350)
            Me.grpZuBAufarb.Location = New System.Drawing.Point(335, 350)
            Me.grpStueckmasse.Location = New System.Drawing.Point(20, 200)
            Me.grpEinArv.Location = New System.Drawing.Point(6, 297)
            Me.grpTarifInfo.Location = New System.Drawing.Point(335, 200)
            ' rtbError is sized and placed to the right of the group boxes, then enabled and
            ' hidden a few lines below, so it starts out invisible.
            rtbError.Size = New System.Drawing.Size(335, 580)
            rtbError.Location = New System.Drawing.Point(657, 76)
            ' The mode is taken from the window caption. Only the exact text "Vorkalkulation"
            ' hides grpModell, and only "Modelldefinition" disables the lot selection controls.
            ' Any other caption takes the Else branch, which enables the lot controls and shows
            ' the report buttons, and leaves grpModell as designed.
            If Me.Text = "Vorkalkulation" Then
                grpModell.Visible = False
            End If
            If Me.Text = "Modelldefinition" Then
                Me.ucbLosAusw.Enabled = False
                Me.btncopyLosetbpgvorPreis.Enabled = False
                Me.lblLosAuswahl.Enabled = False
                ' In this mode btnbertbpgvorPreis is relabelled "Prüfen" and stays visible, while
                ' btnBertbpgArbeit, btnVolInfotbpgArbeit and btnBericht are hidden.
                Me.btnbertbpgvorPreis.Text = "Prüfen"
                Me.btnbertbpgvorPreis.Visible = True
                Me.btnBertbpgArbeit.Visible = False
                Me.btnVolInfotbpgArbeit.Visible = False
                Me.btnBericht.Visible = False
            Else
                Me.ucbLosAusw.Enabled = True
                Me.btncopyLosetbpgvorPreis.Enabled = True
                Me.lblLosAuswahl.Enabled = True
                Me.btnbertbpgvorPreis.Visible = True
                Me.btnBertbpgArbeit.Visible = True
                Me.btnVolInfotbpgArbeit.Visible = True
                Me.btnBericht.Visible = True
            End If

            ' The same helper is applied to each of the sixteen grids listed here. The explicit Up
            ' and Down mappings below are added to two of these grids afterwards.
            Lib_ultragrid.CustomizeKeyActions(ugrHoehe)
            Lib_ultragrid.CustomizeKeyActions(ugrBHDVert)
            Lib_ultragrid.CustomizeKeyActions(ugrGute)
            Lib_ultragrid.CustomizeKeyActions(ugrGutIL)
            Lib_ultragrid.CustomizeKeyActions(ugrLose)
            Lib_ultragrid.CustomizeKeyActions(ugrPreise)
            Lib_ultragrid.CustomizeKeyActions(ugrEnergie)
            Lib_ultragrid.CustomizeKeyActions(ugraEST)
            Lib_ultragrid.CustomizeKeyActions(ugrBHDuH)
            Lib_ultragrid.CustomizeKeyActions(UgrPrio)
            Lib_ultragrid.CustomizeKeyActions(ugrStTarifInfo)
            Lib_ultragrid.CustomizeKeyActions(ugrStueckm)
            Lib_ultragrid.CustomizeKeyActions(ugrTA)
            Lib_ultragrid.CustomizeKeyActions(ugrTALos)
            Lib_ultragrid.CustomizeKeyActions(ugrZuAufarb)
            Lib_ultragrid.CustomizeKeyActions(ugrZuschlagB)

            ' One mapping object per key is created and added to both ugrBHDVert and ugrHoehe, so
            ' in either grid Up moves to the cell above and Down to the cell below. Because they
            ' are added after CustomizeKeyActions, they are appended to whatever mappings that
            ' call left on the two grids.
            keymapping = New GridKeyActionMapping(Keys.Up, UltraGridAction.AboveCell, 0, 0, 0, 0)
            Me.ugrBHDVert.KeyActionMappings.Add(keymapping)
            Me.ugrHoehe.KeyActionMappings.Add(keymapping)
            keymapping = New GridKeyActionMapping(Keys.Down, UltraGridAction.BelowCell, 0, 0, 0, 0)
            Me.ugrBHDVert.KeyActionMappings.Add(keymapping)
            Me.ugrHoehe.KeyActionMappings.Add(keymapping)

            ' These flags are reset on every load. blnproofsingle and blnfirstload start True, and
            ' the preview, save, new, copy and Begr flags start False.
            blnproofsingle = True
            blnprintpreview = False
            rtbError.Enabled = True
            rtbError.Hide()
            blnfirstload = True
            blnsavegut = False
            blnnewHieb = False
            blncopyHieb = False
            blnBegr = False
            ' tbpg1 records the tab that is selected at load time, before the tab control is
            ' disabled further down.
            tbpg1 = tbctrlVork.SelectedTab


            ' All filling of dsvork sits behind this check. When readForstamt returns False, the
            ' user only sees the message, and every combo, drop-down and grid stays unbound.
            If readForstamt() = False Then
                MsgBox("Bitte führen Sie im Menü Verwaltung - Initialisierung die " & vbCrLf & _
                "     Forstamt- und Waldort-Initialisierung durch!", MsgBoxStyle.Information)
            Else
                ' The location labels are filled from the strl fields only after readForstamt has
                ' returned True.
                lblBKL.Text = strlBK
                lblRevier.Text = strlRevier
                lblDistrikt.Text = strlDistrikt
                lblAbteilung.Text = strlAbt
                lblBE.Text = strlBehandlg
                lblTFL.Text = strlUFL
                ' The tab control starts disabled and blnedit starts False, so the tabs are
                ' unusable until an entry is created, as the inline comment states.
                tbctrlVork.Enabled = False 'Tabnavigation erst beim Neuanlegen einer Eingabe
                blnedit = False
                ' Each default ID is the result of readstandard on the row whose Standard column
                ' equals intTrue in its definition table. The result is kept in the matching int
                ' field, including intKoll, which replaces the 0 it was given at the start.
                strsql = "SELECT IDKalkArt FROM DefM0Kalkulationsart WHERE Standard = " & intTrue
                intKalk = readstandard(strsql)
                strsql = "SELECT IDDring FROM DefM1Dringlichkeit WHERE Standard = " & intTrue
                intDring = readstandard(strsql)
                strsql = "SELECT IDNutz FROM DefM1Nutzart WHERE Standard = " & intTrue
                intNutz = readstandard(strsql)
                strsql = "SELECT IDErhArt FROM DefM2ErhebungsArt WHERE Standard = " & intTrue
                intErh = readstandard(strsql)
                strsql = "SELECT IDStichprobeForm FROM DefM2StichprobeForm WHERE Standard = " & intTrue
                intStich = readstandard(strsql)
                strsql = "SELECT IDOptimierung FROM DefM4Optimierung WHERE Standard = " & intTrue
                intOpt = readstandard(strsql)
                strsql = "SELECT IDSort FROM DefM4Sortierung WHERE Standard = " & intTrue
                intSort = readstandard(strsql)
                strsql = "SELECT IDKollektiv FROM Def1BaKollektiv WHERE Standard = " & intTrue
                intKoll = readstandard(strsql)

                ' intStatus is set to 1 on every successful pass through this branch, before any
                ' entry has been opened.
                intStatus = 1 'wenn neu gespeichert

                ' The connection is opened here only if it is closed, and it is left open. A
                ' DataAdapter's Fill leaves an already-open connection open, so all the fills
                ' below share this one open connection instead of opening and closing it per call.
                If DBConnection1.State = ConnectionState.Closed Then
                    DBConnection1.Open()
                End If

                ' The Staat and Bundesland text comes from the column named by strSprache and is
                ' aliased to fixed names, so the bindings do not depend on the language. The INNER
                ' JOINs drop any Forstamt whose IDBL or IDStaat has no matching row.
                strsql = "SELECT IDHerkunft, IDForstamt, ForstamtName, Def1Staat." & strSprache & " AS Staat," & _
                " Def1Bundesland." & strSprache & " AS Bundesland, Def1Forstamt.IDStaat, Def1Forstamt.IDBL" & _
                " FROM (Def1Forstamt INNER JOIN Def1Bundesland ON Def1Forstamt.IDBL = Def1Bundesland.IDBL)" & _
                " INNER JOIN Def1Staat ON Def1Forstamt.IDStaat = Def1Staat.IDStaat ORDER BY Def1Forstamt.IDStaat, Def1Forstamt.IDBL "
                ' GetRecord is checked with the same SQL before filling. On False the message asks
                ' for master data and the method leaves. Exit Sub inside Try still runs Finally,
                ' but none of the later tables or bindings are loaded.
                If GetRecord(strsql) Then
                    daAdr = New OleDbDataAdapter(strsql, DBConnection1)
                    daAdr.Fill(dsvork, "VorAdr")
                    ucbAdr.DataSource = dsvork.Tables("VorAdr")
                    ' With SyncWithCurrencyManager set, choosing a Forstamt in ucbAdr moves the
                    ' VorAdr position, and the relation-bound ucbFB follows that position.
                    ucbAdr.SyncWithCurrencyManager = True
                    ucbAdr.DisplayMember = "ForstamtName"
                    ucbAdr.ValueMember = "IDHerkunft"
                Else
                    MsgBox("Bitte legen Sie zuerst in den Stammdaten Forstämter an!")
                    Exit Sub
                End If

                ' The FB rows carry IDHerkunft, which is the column that links each Forstbetrieb
                ' to its Forstamt in the relation below. The sort groups the rows by that column.
                strsql = "SELECT Def1ForstBetrieb.IDHerkunft, Def1ForstBetrieb.IDFBNummer, Def1ForstBetrieb.FB_Name," & _
                " Def1ForstBetrieb.DT_Bezeichnung, Def1ForstBetrieb.BH_Name FROM Def1ForstBetrieb ORDER BY" & _
                " Def1ForstBetrieb.IDHerkunft, Def1ForstBetrieb.IDFBNummer "
                If GetRecord(strsql) Then
                    daFlurs = New OleDbDataAdapter(strsql, DBConnection1)
                    daFlurs.Fill(dsvork, "FB")
                    ucbFB.DataSource = dsvork.Tables("FB")
                    ucbFB.SyncWithCurrencyManager = True
                    ucbFB.DisplayMember = "FB_Name"
                    ucbFB.ValueMember = "IDFBNummer"
                Else
                    MsgBox("Bitte legen Sie zuerst in den Stammdaten Forstbetriebe an!")
                    Exit Sub
                End If

                ' The relation has VorAdr.IDHerkunft as parent and FB.IDHerkunft as child. With
                ' the constructor's default constraints, adding it requires unique IDHerkunft
                ' values in VorAdr and a parent row for each FB row. Otherwise Add throws, and the
                ' Catch ends the load.
                DataRelAdr = New DataRelation("AdrFB", dsvork.Tables("VorAdr").Columns("IDHerkunft"), dsvork.Tables("FB").Columns("IDHerkunft"))
                dsvork.Relations.Add(DataRelAdr)
                'column1 von parent ,column2 von child
                'UCB mit Daten verbinden
                ucbAdr.SetDataBinding(dsvork, "VorAdr")
                ' Binding through the data member "Voradr.AdrFB" makes ucbFB list only the FB rows
                ' of the current VorAdr row. For example, choosing the Forstamt with IDHerkunft 3
                ' leaves only the Forstbetriebe with IDHerkunft 3. Renaming the relation requires
                ' changing this string.
                ucbFB.SetDataBinding(dsvork, "Voradr.AdrFB")

                'Setzen des UCB-Hiebs und dessen Verknüpfung mit -Adr und -FB

                strsql = "SELECT Jahr, Hieb, Variante, IDHerkunft, FaName, IDFBNummer, FbName," & _
                " IDHieb, VarInfo, EinKZ, Betriebsklasse, Distr, Abt, Be, Revier, Teilflaeche," & _
                " IDKalkulationsart, DringID, NutzartID, Hiebsflaeche_ha, M2_ErhebungsArtID," & _
                " M2_StichprobeFormID, M2_AnzProbe, M2_Groesse, M4_OptimierungsartID," & _
                " M4_SortierungsartID, M4_EnergieHolzFlag, VerfahrensName, Modell, ModellHiebID," & _
                " ModellKennung, ModellSortierung, SerieSortKZ" & _
                " FROM M1HiebID WHERE IDKalkulationsart = 1 "

                ' The Modell = intFalse filter is appended only when the caption is
                ' "Vorkalkulation". In any other mode, rows with either Modell value are listed,
                ' always restricted to IDKalkulationsart 1.
                If Me.Text = "Vorkalkulation" Then strsql = strsql & " AND Modell = " & intFalse
                strsql = strsql & " ORDER BY Jahr DESC, IDHerkunft, Hieb, Variante"
                daHieb = New OleDbDataAdapter(strsql, DBConnection1)
                ' ucbHieb uses Hieb as both its display and its value. Because the list is ordered
                ' by Jahr, IDHerkunft, Hieb and Variante, several rows can share one Hieb, so the
                ' value alone does not identify a single row.
                daHieb.Fill(dsvork, "M1HiebSel")
                ucbHieb.DataSource = dsvork.Tables("M1HiebSel")
                ucbHieb.DisplayMember = "Hieb"
                ucbHieb.ValueMember = "Hieb"

                ' This query reads the same M1HiebID rows with the same filters as M1HiebSel, but
                ' sorts them by Jahr and IDHieb, both descending. ucbHiebID therefore shows the
                ' newest year and the highest IDHieb first.
                strsql = "SELECT Jahr, IDHieb, IDHerkunft, FaName, IDFBNummer, FbName, Hieb, Variante," & _
                " VarInfo, EinKZ, Betriebsklasse, Distr, Abt, Be, Revier, Teilflaeche," & _
                " IDKalkulationsart, DringID, NutzartID, Hiebsflaeche_ha, M2_ErhebungsArtID, M2_StichprobeFormID," & _
                "M2_AnzProbe, M2_Groesse, M4_OptimierungsartID, M4_SortierungsartID," & _
                " M4_EnergieHolzFlag, VerfahrensName, Modell, ModellHiebID," & _
                " ModellKennung, ModellSortierung, SerieSortKZ" & _
                " FROM M1HiebID WHERE IDKalkulationsart = 1 "
                If Me.Text = "Vorkalkulation" Then strsql = strsql & " AND Modell = " & intFalse
                strsql = strsql & " ORDER BY Jahr DESC , IDHieb DESC "

                daHiebID = New OleDbDataAdapter(strsql, DBConnection1)
                daHiebID.Fill(dsvork, "IDHiebSel")
                ucbHiebID.DataSource = dsvork.Tables("IDHiebSel")
                ucbHiebID.DisplayMember = "IDHieb"
                ucbHiebID.ValueMember = "IDHieb"

                ' When IDHiebSel has no rows, ucbHiebID offers nothing to choose, so the enabled
                ' state of btnSelVorK is set from the row count.
                If dsvork.Tables("IDHiebSel").Rows.Count = 0 Then
                    btnSelVorK.Enabled = False
                Else
                    btnSelVorK.Enabled = True
                End If
                'Erhebungsart
                strsql = "SELECT IDErhArt, " & strSprache & " AS Erhebungsart, Standard FROM DefM2Erhebungsart "
                ' strStandardSort follows the FROM clause directly and is followed here by ",
                ' IDErhArt", so it has to end in an ORDER BY column list. IDErhArt then breaks
                ' ties between rows that strStandardSort sorts as equal.
                strsql = strsql & strStandardSort & ", IDErhArt"
                daErh = New OleDbDataAdapter(strsql, DBConnection1)
                daErh.Fill(dsvork, "DefM2Erhebungsart")
                ucbErh.DataSource = dsvork.Tables("DefM2Erhebungsart")
                ucbErh.ValueMember = "IDErhArt"
                ucbErh.DisplayMember = "Erhebungsart"
                'Radius
                strsql = "SELECT Radius_m, Flaeche_m2 FROM DefM2RadiusFlae "
                ' The radius and area columns of one table are read twice, once in each column
                ' order, into DefM2RadiusFlae and DefM2Flae. The separate tables give ucbRadius
                ' and ucbFlaeche their own positions. Neither query has an ORDER BY, so rows
                ' appear in the order the database returns them.
                daRF = New OleDbDataAdapter(strsql, DBConnection1)
                daRF.Fill(dsvork, "DefM2RadiusFlae")
                ucbRadius.DataSource = dsvork.Tables("DefM2RadiusFlae")
                ucbRadius.ValueMember = "Radius_m"
                ucbRadius.DisplayMember = "Radius_m"
                'Flaeche
                strsql = "SELECT Flaeche_m2,Radius_m FROM DefM2RadiusFlae "
                ' daRF is replaced by a new adapter, so after loading the variable holds only this
                ' second adapter.
                daRF = New OleDbDataAdapter(strsql, DBConnection1)
                daRF.Fill(dsvork, "DefM2Flae")
                ucbFlaeche.DataSource = dsvork.Tables("DefM2Flae")
                ucbFlaeche.ValueMember = "Flaeche_m2"
                ucbFlaeche.DisplayMember = "Flaeche_m2"

                'Stichprobeform
                strsql = "SELECT IDStichprobeForm, " & strSprache & " AS Form, Standard" & _
                " FROM DefM2StichprobeForm " & strStandardSort
                daStichprobe = New OleDbDataAdapter(strsql, DBConnection1)
                daStichprobe.Fill(dsvork, "DefM2Stich")
                ucbForm.DataSource = dsvork.Tables("DefM2Stich")
                ucbForm.ValueMember = "IDStichprobeForm"
                ucbForm.DisplayMember = "Form"

                'Dringlichkeit
                strsql = "SELECT IDDring, " & strSprache & " AS Dringlichkeit, Standard" & _
                " FROM DefM1Dringlichkeit  " & strStandardSort
                daDring = New OleDbDataAdapter(strsql, DBConnection1)
                daDring.Fill(dsvork, "DefM1Dringlichkeit")
                ucbDring.DataSource = dsvork.Tables("DefM1Dringlichkeit")
                ucbDring.ValueMember = "IDDring"
                ucbDring.DisplayMember = "Dringlichkeit"
                'Nutzart
                strsql = "SELECT IDNutz, " & strSprache & " AS Nutzart, Standard" & _
                " FROM DefM1Nutzart " & strStandardSort
                daNutz = New OleDbDataAdapter(strsql, DBConnection1)
                daNutz.Fill(dsvork, "DefM1Nutzart")
                ucbNutz.DataSource = dsvork.Tables("DefM1Nutzart")
                ucbNutz.ValueMember = "IDNutz"
                ucbNutz.DisplayMember = "Nutzart"

                'Baumart (Zuordnung) 
                strsql = "SELECT IDBa, " & strSprache & " AS Baumart, NbLb, Krone, BDAT, Hoehenkurve, " & _
                " BHDKurve, Messzahl, EST1, EST2, " & _
                " Gewicht, mRdmBHD, EHolz, Formigkeit, Schaftform, AufarbeitungZopf, NVDerbholz, " & _
                "  Astdurchmesser, Hoehenstufe, Rinde" & _
                " FROM Def1BaZuordnung WHERE (IDBa > 0) ORDER BY IDBa "
                ' One adapter fills two tables with identical rows. ucbBA and uddBA share
                ' DefBaZuAlle, while ucbGutBA gets DefBaAlle, so its selection moves separately.
                ' IDBa > 0 leaves out rows with IDBa 0 or less; Def1BaZuordnungall further down
                ' reads the table without this filter.
                dauddBA = New OleDbDataAdapter(strsql, DBConnection1)
                dauddBA.Fill(dsvork, "DefBaZuAlle") ' verwendet in MasterBaumart
                dauddBA.Fill(dsvork, "DefBaAlle") ' verwendet in Gütetabelle
                'für vorkalkulation ohne HB
                'alle Baumarten für Hieb ohne HB und grpG_Baumart-31te und 40te BA
                ucbBA.DataSource = dsvork.Tables("DefBaZuAlle")
                ucbBA.ValueMember = "IDBa"
                ucbBA.DisplayMember = "Baumart"
                ' This ties ucbBA's selection to the binding manager of DefBaZuAlle, which uddBA
                ' also uses as its data source.
                ucbBA.SyncWithCurrencyManager = True
                'für vorkalkulation
                ucbGutBA.DataSource = dsvork.Tables("DefBaAlle")
                ucbGutBA.ValueMember = "IDBa"
                ucbGutBA.DisplayMember = "Baumart"
                ucbGutBA.SyncWithCurrencyManager = True
                'für grpGrB
                uddBA.DataSource = dsvork.Tables("DefBaZuAlle")
                uddBA.ValueMember = "IDBa"
                uddBA.DisplayMember = "Baumart"

                'Hoehenart inkl Proz
                strsql = "SELECT IDHoeArt As HoehenartID, " & strSprache & " AS Hoehe, Standard " & _
                " FROM DefM2HoehenArt " & strStandardSort & ", IDHoeArt "
                dahoeheart = New OleDbDataAdapter(strsql, DBConnection1)
                dahoeheart.Fill(dsvork, "DefM2Hoehenart")
                ' The default Hoehenart is the first row in strStandardSort order, with IDHoeArt
                ' as tie-breaker. If two rows tie under strStandardSort with IDs 2 and 3,
                ' inthoeheart becomes 2. An empty table makes Rows(0) throw, which ends the load
                ' in the Catch.
                inthoeheart = dsvork.Tables("DefM2Hoehenart").Rows(0).Item(0)
                uddhoeheart.DataSource = dsvork.Tables("DefM2Hoehenart")
                uddhoeheart.ValueMember = "HoehenartID"
                uddhoeheart.DisplayMember = "Hoehe"
                ucbHoeheart.DataSource = dsvork.Tables("DefM2Hoehenart")
                ucbHoeheart.ValueMember = "HoehenartID"
                ucbHoeheart.DisplayMember = "Hoehe"


                '2.Seillinien
                'EinheitSL mit Proz
                strsql = "SELECT IDEHSL AS EinheitSLID, " & strSprache & " AS EinheitSL, Standard, Proz " & _
                " FROM DefM2EinheitSL " & strStandardSort & ", IDEHSL "
                daEHSchaft = New OleDbDataAdapter(strsql, DBConnection1)
                daEHSchaft.Fill(dsvork, "DefM2EinheitSL")
                ' intEHSchaft follows the same first-row rule and needs at least one row in
                ' DefM2EinheitSL. The Proz column is loaded with each row but is not bound for
                ' display.
                intEHSchaft = dsvork.Tables("DefM2EinheitSL").Rows(0).Item(0)
                uddEHSchaft.DataSource = dsvork.Tables("DefM2EinheitSL")
                uddEHSchaft.ValueMember = "EinheitSLID"
                uddEHSchaft.DisplayMember = "EinheitSL"
                ucbEHSchaft.DataSource = dsvork.Tables("DefM2EinheitSL")
                ucbEHSchaft.ValueMember = "EinheitSLID"
                ucbEHSchaft.DisplayMember = "EinheitSL"

                'mit Proz
                strsql = "SELECT IDHoeEST AS HStufeID, " & strSprache & " AS Hoehenstufe, Standard " & _
                " FROM DefM2ESTHoehenstufe WHERE (IDHoeEST < 5) " & strStandardSort & ", IDHoeEST "
                ' The WHERE keeps only IDHoeEST values below 5. With IDs 1 to 6 in the table,
                ' uddHoehest, ucbHoehest and inthoehest see only IDs 1 to 4.
                dahoehest = New OleDbDataAdapter(strsql, DBConnection1)
                dahoehest.Fill(dsvork, "DefM2ESTHoehenstufe")
                ' inthoehest is taken from the filtered rows, so a row with an ID of 5 or more
                ' cannot become this default, even if its Standard value sorts it first.
                inthoehest = dsvork.Tables("DefM2ESTHoehenstufe").Rows(0).Item(0)
                uddHoehest.DataSource = dsvork.Tables("DefM2ESTHoehenstufe")
                uddHoehest.ValueMember = "HStufeID"
                uddHoehest.DisplayMember = "Hoehenstufe"
                ucbHoehest.DataSource = dsvork.Tables("DefM2ESTHoehenstufe")
                ucbHoehest.ValueMember = "HStufeID"
                ucbHoehest.DisplayMember = "Hoehenstufe"

                strsql = "SELECT IDSA AS SchaetzartID, " & strSprache & " AS Schaetzart, Standard" & _
                " FROM DefM2Schaetzart " & strStandardSort & ", IDSA "
                daSchaetz = New OleDbDataAdapter(strsql, DBConnection1)
                daSchaetz.Fill(dsvork, "DefM2Schaetzart")
                ' intschatz is the first SchaetzartID in sort order. uddSchaetz and ucbSchaetz
                ' share this one table.
                intschatz = dsvork.Tables("DefM2Schaetzart").Rows(0).Item(0)
                uddSchaetz.DataSource = dsvork.Tables("DefM2Schaetzart")
                uddSchaetz.ValueMember = "SchaetzartID"
                uddSchaetz.DisplayMember = "Schaetzart"
                ucbSchaetz.DataSource = dsvork.Tables("DefM2Schaetzart")
                ucbSchaetz.ValueMember = "SchaetzartID"
                ucbSchaetz.DisplayMember = "Schaetzart"

                'EinheitAushieb
                strsql = "SELECT IDEHAus AS EinheitAushiebID, " & strSprache & " AS EinheitAushieb, Standard, ha " & _
                " FROM DefM2EinheitAushieb " & strStandardSort & ", IDEHAus "
                daEHAush = New OleDbDataAdapter(strsql, DBConnection1)
                daEHAush.Fill(dsvork, "DefM2EinheitAushieb")
                ' intEHAushieb is chosen by the same first-row rule. The ha column is loaded with
                ' each row, but neither control displays it.
                intEHAushieb = dsvork.Tables("DefM2EinheitAushieb").Rows(0).Item(0)
                uddEHAush.DataSource = dsvork.Tables("DefM2EinheitAushieb")
                uddEHAush.ValueMember = "EinheitAushiebID"
                uddEHAush.DisplayMember = "EinheitAushieb"
                ucbEHAusH.DataSource = dsvork.Tables("DefM2EinheitAushieb")
                ucbEHAusH.ValueMember = "EinheitAushiebID"
                ucbEHAusH.DisplayMember = "EinheitAushieb"

                '3.Gütevaantragung
                'Verteilungsbreite
                strsql = "SELECT IDVB AS VerteilungsbreiteID, " & strSprache & " AS Verteilungsbreite, Standard " & _
                " FROM DefM2VerteilungsBreite " & strStandardSort & ", IDVB "
                davertbreit = New OleDbDataAdapter(strsql, DBConnection1)
                davertbreit.Fill(dsvork, "DefM2VerteilungsBreite")
                ' intvertbreit is the first VerteilungsbreiteID under strStandardSort, with IDVB
                ' as tie-breaker, and an empty table throws here as well.
                intvertbreit = dsvork.Tables("DefM2VerteilungsBreite").Rows(0).Item(0)
                uddVertBreit.DataSource = dsvork.Tables("DefM2VerteilungsBreite")
                uddVertBreit.ValueMember = "VerteilungsbreiteID"
                uddVertBreit.DisplayMember = "Verteilungsbreite"
                ucbVertbreit.DataSource = dsvork.Tables("DefM2VerteilungsBreite")
                ucbVertbreit.ValueMember = "VerteilungsbreiteID"
                ucbVertbreit.DisplayMember = "Verteilungsbreite"

                'BHDAbrunden
                strsql = "SELECT IDBHDRund AS BHDAbrundenID, " & strSprache & " AS BHDRunden, Standard, Korrektur " & _
                " FROM DefM2BHDRund " & strStandardSort & ", IDBHDRund "
                dabhdrund = New OleDbDataAdapter(strsql, DBConnection1)
                dabhdrund.Fill(dsvork, "DefM2BHDRund")
                intBHDrund = dsvork.Tables("DefM2BHDRund").Rows(0).Item(0)
                uddBHDrund.DataSource = dsvork.Tables("DefM2BHDRund")
                uddBHDrund.ValueMember = "BHDAbrundenID"
                uddBHDrund.DisplayMember = "BHDRunden"
                ucbBHDRund.DataSource = dsvork.Tables("DefM2BHDRund")
                ucbBHDRund.ValueMember = "BHDAbrundenID"
                ucbBHDRund.DisplayMember = "BHDRunden"

                'Messhöhe
                strsql = "SELECT MessHoehe_m FROM DefM2MessHoehe "
                ' The query has no ORDER BY, so the measuring heights appear in database order.
                ' Value and display are the same MessHoehe_m number.
                damessh = New OleDbDataAdapter(strsql, DBConnection1)
                damessh.Fill(dsvork, "DefM2MessHoehe")
                ucbMessh.DataSource = dsvork.Tables("DefM2MessHoehe")
                ucbMessh.ValueMember = "MessHoehe_m"
                ucbMessh.DisplayMember = "MessHoehe_m"

                'Formigkeit
                strsql = " SELECT IDForm AS FstufeID, " & strSprache & " AS Formigkeit, Marker, OberGrenze, StufenMitte " & _
                " FROM DefM2Formigkeit ORDER BY IDForm "
                ' Rows are sorted by IDForm. Marker, OberGrenze and StufenMitte travel with each
                ' row, but both controls bind only FstufeID and Formigkeit.
                daformigkeit = New OleDbDataAdapter(strsql, DBConnection1)
                daformigkeit.Fill(dsvork, "DefM2Formigkeit")
                ucbFormigkeit.DataSource = dsvork.Tables("DefM2Formigkeit")
                ucbFormigkeit.ValueMember = "FstufeID"
                ucbFormigkeit.DisplayMember = "Formigkeit"
                uddFormigkeit.DataSource = dsvork.Tables("DefM2Formigkeit")
                uddFormigkeit.ValueMember = "FStufeID"
                uddFormigkeit.DisplayMember = "Formigkeit"

                'Gueteklassen xlabel
                'Gueteklassen-Kollektiv
                strsql = "SELECT IDKollektiv, " & strSprache & " AS Kollektiv, Standard, ZBaumKoll " & _
                " FROM Def1BaKollektiv " & strStandardSort & ", IDKollektiv"
                ' ucbKoll displays IDKollektiv itself rather than the name. lblKolltext is bound
                ' to the Kollektiv column of the same DataTable, so it shows the name of that
                ' table's current row.
                dakoll = New OleDbDataAdapter(strsql, DBConnection1)
                dakoll.Fill(dsvork, "Def1BAKoll")
                ucbKoll.DataSource = dsvork.Tables("Def1BAKoll")
                ucbKoll.DisplayMember = "IDKollektiv"
                ucbKoll.ValueMember = "IDKollektiv"
                lblKolltext.DataBindings.Add("Text", ucbKoll.DataSource, "Kollektiv")

                'Güteklasse & DB gemänder los
                txtJahr.Text = strINIjahr
                ' The header combos are cleared so that no Forstamt, Forstbetrieb or Hieb is
                ' preselected, and focus then goes to ucbHiebID. tbUceHiebErsatz and txtIDHieb
                ' start hidden and disabled.
                ucbAdr.Value = DBNull.Value
                ucbAdr.Text = Nothing
                ucbFB.Text = Nothing
                ucbHieb.Text = Nothing
                ucbHiebID.Text = Nothing
                ucbHiebID.Select()
                tbUceHiebErsatz.Hide()
                tbUceHiebErsatz.Enabled = False
                txtIDHieb.Hide()
                txtIDHieb.Enabled = False

                'Gütequalifizierte Güteklasse bei angebrochener Rinde A und B
                strsql = "SELECT IDGQual, " & strSprache & " AS Qualität, Standard" & _
                " FROM DefM3GueteQual " & strStandardSort
                daGutQual = New OleDbDataAdapter(strsql, DBConnection1)
                daGutQual.Fill(dsvork, "DefM3GueteQual")
                ucbgutQual.DataSource = dsvork.Tables("DefM3GueteQual")
                ucbgutQual.ValueMember = "IDGQual"
                ucbgutQual.DisplayMember = "Qualität"

                'UCB BA bei Hieb ohne HB (benötigt IDGLang)
                strsql = "SELECT IDGLang, " & strSprache & " AS Laenge, Standard, Proz" & _
                " FROM DefM3GueteLaenge " & strStandardSort
                daGutLang = New OleDbDataAdapter(strsql, DBConnection1)
                ' DefM3Guetelaenge is shared by ucbGutLang and uddGuetelang.
                ' SyncWithCurrencyManager is set both before and after the DataSource assignment,
                ' and it ends True.
                daGutLang.Fill(dsvork, "DefM3Guetelaenge") 'wird für grpGu nicht verwendet
                'für vorkalkulation
                ucbGutLang.SyncWithCurrencyManager = True
                ucbGutLang.DataSource = dsvork.Tables("DefM3Guetelaenge")
                ucbGutLang.ValueMember = "IDGLang"
                ucbGutLang.DisplayMember = "Laenge"
                ucbGutLang.SyncWithCurrencyManager = True

                'für Güteklassengrid
                uddGuetelang.DataSource = dsvork.Tables("DefM3Guetelaenge")
                uddGuetelang.ValueMember = "IDGLang"
                uddGuetelang.DisplayMember = "Laenge"

                'UCB-Zugaben mit DefM4HKSSorte Zugabe
                ' Zugabe vom Typus "bis zu" !-ist nicht gleich 0 (Nachkommastelle)
                strsql = " SELECT IDGuete, Guete, IDHKSSO, BHDmin_cmmR AS minBHD, Standard AS Def, " & _
                 strSprache & " AS Bemerkung" & _
                 " FROM Def1Gueteklassen WHERE (IDGuete > 0) ORDER BY IDGuete "
                ' IDGuete > 0 leaves out row 0, which the later query with IDGuete >= 0 and the
                ' unfiltered uddgutall query keep. A row with IDGuete 0 therefore appears in
                ' uddGutGuete and uddgutall but in none of the twelve ucbgut combos.
                daucbGut = New OleDbDataAdapter(strsql, DBConnection1)
                ' The command builder attaches to daucbGut so that a later Update on that adapter
                ' can generate insert, update and delete commands. daucbGut and dcbGut are
                ' reassigned twice below, so after loading only the last pair remains in these
                ' fields.
                dcbGut = New OleDbCommandBuilder(daucbGut)
                ' Each Fill re-runs the query into a new table name, giving ucbgut11 through
                ' ucbgut43 twelve separate tables. With SyncWithCurrencyManager set below, each
                ' combo moves its own position instead of sharing one.
                daucbGut.Fill(dsvork, "Def1Gueteklassen11")
                ucbgut11.DataSource = dsvork.Tables("Def1Gueteklassen11")
                daucbGut.Fill(dsvork, "Def1Gueteklassen12")
                ucbgut12.DataSource = dsvork.Tables("Def1Gueteklassen12")
                daucbGut.Fill(dsvork, "Def1Gueteklassen13")
                ucbgut13.DataSource = dsvork.Tables("Def1Gueteklassen13")
                daucbGut.Fill(dsvork, "Def1Gueteklassen21")
                ucbgut21.DataSource = dsvork.Tables("Def1Gueteklassen21")
                daucbGut.Fill(dsvork, "Def1Gueteklassen22")
                ucbgut22.DataSource = dsvork.Tables("Def1Gueteklassen22")
                daucbGut.Fill(dsvork, "Def1Gueteklassen23")
                ucbgut23.DataSource = dsvork.Tables("Def1Gueteklassen23")
                daucbGut.Fill(dsvork, "Def1Gueteklassen31")
                ucbgut31.DataSource = dsvork.Tables("Def1Gueteklassen31")
                daucbGut.Fill(dsvork, "Def1Gueteklassen32")
                ucbgut32.DataSource = dsvork.Tables("Def1Gueteklassen32")
                daucbGut.Fill(dsvork, "Def1Gueteklassen33")
                ucbgut33.DataSource = dsvork.Tables("Def1Gueteklassen33")
                daucbGut.Fill(dsvork, "Def1Gueteklassen41")
                ucbgut41.DataSource = dsvork.Tables("Def1Gueteklassen41")
                daucbGut.Fill(dsvork, "Def1Gueteklassen42")
                ucbgut42.DataSource = dsvork.Tables("Def1Gueteklassen42")
                daucbGut.Fill(dsvork, "Def1Gueteklassen43")
                ucbgut43.DataSource = dsvork.Tables("Def1Gueteklassen43")

                ' These settings follow the twelve DataSource assignments. No ValueMember or
                ' DisplayMember is set for the ucbgut combos in this method.
                ucbgut11.SyncWithCurrencyManager = True
                ucbgut12.SyncWithCurrencyManager = True
                ucbgut13.SyncWithCurrencyManager = True
                ucbgut21.SyncWithCurrencyManager = True
                ucbgut22.SyncWithCurrencyManager = True
                ucbgut23.SyncWithCurrencyManager = True
                ucbgut31.SyncWithCurrencyManager = True
                ucbgut32.SyncWithCurrencyManager = True
                ucbgut33.SyncWithCurrencyManager = True
                ucbgut41.SyncWithCurrencyManager = True
                ucbgut42.SyncWithCurrencyManager = True
                ucbgut43.SyncWithCurrencyManager = True

                'Gütetabelle- Güteklasse Gütekl-Grid
                strsql = " SELECT IDGuete, Guete, IDHKSSO, BHDmin_cmmR AS minBHD, Standard AS Def, " & _
                 strSprache & " AS Bemerkung" & _
                 " FROM Def1Gueteklassen WHERE (IDGuete >= 0) ORDER BY Guete "
                ' These rows are sorted by Guete, not IDGuete, so uddGutGuete lists grades in
                ' Guete order and includes the row with IDGuete 0.
                daucbGut = New OleDbDataAdapter(strsql, DBConnection1)
                dcbGut = New OleDbCommandBuilder(daucbGut)
                daucbGut.Fill(dsvork, "Def1Gueteklassen1")
                uddGutGuete.DataSource = dsvork.Tables("Def1Gueteklassen1")
                uddGutGuete.ValueMember = "IDGuete"
                uddGutGuete.DisplayMember = "Guete"

                'HKSSorte-Zugabe-Oberer Gütegrid
                'für SelectionStart.change beim Nahtstellengrid
                strsql = " SELECT IDGuete, Guete, IDHKSSO, BHDmin_cmmR AS minBHD, Standard AS Def, " & strSprache & " AS Bemerkung" & _
                 " FROM Def1Gueteklassen  ORDER BY IDGuete "
                ' Without a WHERE, uddgutall gets every Def1Gueteklassen row, including IDGuete 0
                ' and any lower IDs.
                daucbGut = New OleDbDataAdapter(strsql, DBConnection1)
                dcbGut = New OleDbCommandBuilder(daucbGut)
                daucbGut.Fill(dsvork, "Def1Gueteklassen2")
                uddgutall.DataSource = dsvork.Tables("Def1Gueteklassen2")
                uddgutall.ValueMember = "IDGuete"
                uddgutall.DisplayMember = "Guete"

                'Gütetabelle-IL
                'für grpG_IL (DB->Def1Gueteklassen gefiltert auf HKSSorten) DB_HKSSorteID sowieso 2 =êIL
                strsql = " SELECT IDGuete, Guete, IDHKSSO  FROM Def1Gueteklassen WHERE (IDHKSSO = 2) ORDER BY IDGuete "
                ' Only rows with IDHKSSO 2 are read. uddGutIL and ucbgutvIL share
                ' Def1GueteklassenIL, while ucbgutbIL gets its own copy, Def1GueteklassenIL2, so
                ' its position is independent of the other two.
                daucbGuetIL = New OleDbDataAdapter(strsql, DBConnection1)
                dcbGuetIL = New OleDbCommandBuilder(daucbGuetIL)
                daucbGuetIL.Fill(dsvork, "Def1GueteklassenIL")
                uddGutIL.DataSource = dsvork.Tables("Def1GueteklassenIL")
                uddGutIL.ValueMember = "IDGuete"
                uddGutIL.DisplayMember = "Guete"
                'UCBGü  direkt aus DB
                ucbgutvIL.DataSource = dsvork.Tables("Def1GueteklassenIL")
                daucbGuetIL.Fill(dsvork, "Def1GueteklassenIL2")
                ucbgutbIL.DataSource = dsvork.Tables("Def1GueteklassenIL2")

                ucbgutvIL.ValueMember = "IDGuete"
                ucbgutvIL.DisplayMember = "Guete"
                ' Of the two IL combos, only ucbgutbIL is set to follow the currency manager in
                ' this method.
                ucbgutbIL.SyncWithCurrencyManager = True
                ucbgutbIL.ValueMember = "IDGuete"
                ucbgutbIL.DisplayMember = "Guete"

                'Gütetabelle-STH--
                strsql = " SELECT IDGuete, Guete, IDHKSSO  FROM Def1Gueteklassen WHERE (IDHKSSO = 1) OR (IDHKSSO=3) ORDER BY IDGuete "
                'DefGueteklassenfür grpGü_STH STHS1+2 (IDHKSSO=1)bzw)auch 3)
                daucbGutSTH = New OleDbDataAdapter(strsql, DBConnection1)
                ' Rows with IDHKSSO 1 or 3 are filled three times, so ucbgutvSTH, ucbgutbSTH and
                ' ucbgutnSTH each own a table and can point at different grades at once.
                dcbGutSTH = New OleDbCommandBuilder(daucbGutSTH)
                daucbGutSTH.Fill(dsvork, "Def1GueteklassenSTHS1")
                ucbgutvSTH.DataSource = dsvork.Tables("Def1GueteklassenSTHS1")
                daucbGutSTH.Fill(dsvork, "Def1GueteklassenSTHS2")
                ucbgutbSTH.DataSource = dsvork.Tables("Def1GueteklassenSTHS2")
                daucbGutSTH.Fill(dsvork, "Def1GueteklassenSTHS3")
                ucbgutnSTH.DataSource = dsvork.Tables("Def1GueteklassenSTHS3")

                'UCB-Gütes STH von + bis
                ucbgutvSTH.SyncWithCurrencyManager = True
                ucbgutvSTH.ValueMember = "IDGuete"
                ucbgutvSTH.DisplayMember = "Guete"
                ' bis
                ucbgutbSTH.SyncWithCurrencyManager = True
                ucbgutbSTH.ValueMember = "IDGuete"
                ucbgutbSTH.DisplayMember = "Guete"
                ' und
                ucbgutnSTH.SyncWithCurrencyManager = True
                ucbgutnSTH.ValueMember = "IDGuete"
                ucbgutnSTH.DisplayMember = "Guete"

                ' ucbgutQual is shown but disabled, uneBHD is hidden and lblGBHDshow is shown, so
                ' the BHD initially appears as a label rather than an editor.
                ucbgutQual.Show()
                ucbgutQual.Enabled = False
                uneBHD.Hide()
                lblGBHDshow.Show()
                'HKSSorte
                strsql = "SELECT IDHKSSO AS ID, DefM4HKSSorte." & strSprache & " AS HKSSorte, DefM4HKSSorte.Standard," & _
             " ZugBezGrID, DefM4ZugabeBezugsgroesse." & strSprache & " AS ZugabeBez, ZugabeWert, ZugabeEinheit, ZugabeMin_cm " & _
             " FROM DefM4ZugabeBezugsgroesse RIGHT JOIN DefM4HKSSorte ON DefM4ZugabeBezugsgroesse.IDZugBezGr = " & _
             "DefM4HKSSorte.ZugBezGrID  ORDER BY DefM4HKSSorte.Standard, IDHKSSO "
                ' The RIGHT JOIN keeps every DefM4HKSSorte row. Where ZugBezGrID has no match in
                ' DefM4ZugabeBezugsgroesse, ZugabeBez is DBNull. Rows are sorted by the Standard
                ' column, then IDHKSSO.
                daucbHKSSort = New OleDbDataAdapter(strsql, DBConnection1)
                dcbHKSSort = New OleDbCommandBuilder(daucbHKSSort)
                'für Haubtteil.. uddHKSSorte
                daucbHKSSort.Fill(dsvork, "DDDefM4HKSSorte")
                ' uddHKSSorte is bound to this full list here and bound again later in this method
                ' to DefM4HKSSort. The later assignment is the one in effect once loading ends.
                uddHKSSorte.DataSource = dsvork.Tables("DDDefM4HKSSOrte")
                uddHKSSorte.ValueMember = "ID"
                uddHKSSorte.DisplayMember = "HKSSorte"

                'für HKI1    ucbHKSsorte
                strsql = "SELECT IDHKSSO AS ID, DefM4HKSSorte." & strSprache & " AS HKSSorte, DefM4HKSSorte.Standard," & _
             " ZugBezGrID, DefM4ZugabeBezugsgroesse." & strSprache & " AS ZugabeBez, ZugabeWert, ZugabeEinheit, ZugabeMin_cm " & _
             " FROM DefM4ZugabeBezugsgroesse RIGHT JOIN DefM4HKSSorte ON DefM4ZugabeBezugsgroesse.IDZugBezGr = " & _
             "DefM4HKSSorte.ZugBezGrID  WHERE (IDHKSSO > 0 AND IDHKSSO < 4) ORDER BY DefM4HKSSorte.Standard, IDHKSSO "
                ' This is the same query limited to IDHKSSO greater than 0 and below 4, that is 1,
                ' 2 and 3, filled into DefM4HKSSorte for ucbHKSSort.
                daucbHKSSort = New OleDbDataAdapter(strsql, DBConnection1)
                dcbHKSSort = New OleDbCommandBuilder(daucbHKSSort)
                'für Haubtteil.. uddHKSSorte
                daucbHKSSort.Fill(dsvork, "DefM4HKSSorte")
                ucbHKSSort.DataSource = dsvork.Tables("DefM4HKSSorte")
                ucbHKSSort.SyncWithCurrencyManager = True
                ucbHKSSort.ValueMember = "ID"
                ucbHKSSort.DisplayMember = "HKSSorte"

                'Einheit der Begrenzungen
                strsql = "SELECT IDEHMeng AS ID, " & strSprache & " AS Einheit, Standard " & _
                " FROM DefM4EinheitMenge " & strStandardSort & ", IDEHMeng "
                ' DefM4EinheitMenge, with every unit, is shared by ucbEHBegr and uddEHbegr. The
                ' price unit list further down reads the same table restricted to IDs 1 to 7.
                daucbEHMeng = New OleDbDataAdapter(strsql, DBConnection1)
                dcbEHMeng = New OleDbCommandBuilder(daucbEHMeng)
                'für grpHKS ehbegr
                daucbEHMeng.Fill(dsvork, "DefM4EinheitMenge")

                ucbEHBegr.DataSource = dsvork.Tables("DefM4EinheitMenge")
                ucbEHBegr.SyncWithCurrencyManager = True
                ucbEHBegr.ValueMember = "ID"
                ucbEHBegr.DisplayMember = "Einheit"
                'für haupteil uddEHBegr
                uddEHbegr.DataSource = dsvork.Tables("DefM4EinheitMenge")
                uddEHbegr.ValueMember = "ID"
                uddEHbegr.DisplayMember = "Einheit"

                'Stammdaten-Längensortierung 
                'Längenrunden
                strsql = "SELECT Wert FROM Defm4LaeRund ORDER BY Wert"
                ' The rounding lengths are sorted by Wert, and the number itself serves as both
                ' value and display text.
                daucbRund = New OleDbDataAdapter(strsql, DBConnection1)
                dcbRund = New OleDbCommandBuilder(daucbRund)
                daucbRund.Fill(dsvork, "DefM4LaeRund")
                ucbRund.DataSource = dsvork.Tables("DefM4LaeRund")
                ucbRund.ValueMember = "Wert"
                ucbRund.DisplayMember = "Wert"

                'Längezugabe
                strsql = "SELECT Wert, Einheit, MindestWert_cm FROM Defm4LaeZugabe ORDER BY Wert"
                ' Einheit and MindestWert_cm come with each row, but the combo binds only Wert.
                ' Two rows with equal Wert would appear as separate entries with the same value.
                daucbLaeZu = New OleDbDataAdapter(strsql, DBConnection1)
                dcbLaeZu = New OleDbCommandBuilder(daucbLaeZu)
                daucbLaeZu.Fill(dsvork, "DefM4LaeZugabe")
                ucbLaeZu.DataSource = dsvork.Tables("DefM4LaeZugabe")
                ucbLaeZu.ValueMember = "Wert"
                ucbLaeZu.DisplayMember = "Wert"

                '2. Zugabebezugsgröße
                strsql = "SELECT IDZugBezGr, " & strSprache & " As Bezgros FROM DefM4ZugabeBezugsgroesse ORDER BY IDZugBezGr"
                ' Bezgros is the alias for the column chosen by strSprache, so the display member
                ' stays fixed whatever the language.
                daZugBezGr = New OleDbDataAdapter(strsql, DBConnection1)
                dcbZugBezGr = New OleDbCommandBuilder(daZugBezGr)
                daZugBezGr.Fill(dsvork, "DefM4ZugabeBezugsgroesse")
                uddZugBezGr.DataSource = dsvork.Tables("DefM4ZugabeBezugsgroesse")
                uddZugBezGr.ValueMember = "IDZugBezGr"
                uddZugBezGr.DisplayMember = "Bezgros"

                '1.Vorsortimente

                If flagDBVersion82andHigher Then
                    ' The two queries differ only in Vor4Sortimente.Energieholzlos, which is
                    ' selected when flagDBVersion82andHigher is True and left out otherwise.
                    ' SelVor4Sortimente has that column only in the first case, so code reading it
                    ' must allow for its absence.
                    strsql = "SELECT Vor4Sortimente.IDSortiment, Def1BaZuordnung." & strSprache & " AS Baumart," & _
                    " Vor4Sortimente.Sortiment, Vor4Sortimente.Datum, DefM4HKSSorte." & strSprache & " AS HKSSorte," & _
                    " Def1Gueteklassen.Guete AS Guetevon, Def1Gueteklassen_1.Guete AS Guetebis," & _
                    " Def1Gueteklassen_2.Guete AS GueteN," & _
                    " Vor4Sortimente.Klammerstamm, Vor4Sortimente.Energieholzlos, Vor4Sortimente.Baumfallende," & _
                    " Vor4Sortimente.KranBaum, Vor4Sortimente.KranWipfel," & _
                    " Vor4Sortimente.LaengeMin_m, Vor4Sortimente.LaengeMax_m, Vor4Sortimente.LaengeRund_m," & _
                    " DefM4ZugabeBezugsgroesse." & strSprache & " AS ZugabeBezGroesse, Vor4Sortimente.ZugabeWert," & _
                    " Vor4Sortimente.ZugabeEinheit, Vor4Sortimente.ZugabeMin_cm, Vor4Sortimente.DmDzmRind," & _
                    " DefM4EinheitMenge." & strSprache & " AS EinheitMenge, Vor4Sortimente.BHDMin_cm," & _
                    " Vor4Sortimente.BHDMax_cm, Vor4Sortimente.Entrindet, " & _
                    " Vor4Sortimente.DfMin_cm, Vor4Sortimente.DfMax_cm," & _
                    " Vor4Sortimente.DmMin_cm, Vor4Sortimente.DmMax_cm," & _
                    " Vor4Sortimente.DzMin_cm, Vor4Sortimente.DzMax_cm, Vor4Sortimente.Mittenring, Vor4Sortimente.Vermessen," & _
                    " Vor4Sortimente.Abgelaengt, Vor4Sortimente.Gesetzt, Vor4Sortimente.Abgelegt, Vor4Sortimente.INAKT," & _
                    " Vor4Sortimente.WZSortKZ, Vor4Sortimente.BaID, Vor4Sortimente.HKSSorteID," & _
                    " Vor4Sortimente.GueteVonID, Vor4Sortimente.GueteBisID, Vor4Sortimente.NaechstAbschnittGute," & _
                    " Vor4Sortimente.ZugBezGrID, Vor4Sortimente.EinheitMengeID " & _
                    " FROM ((DefM4ZugabeBezugsgroesse INNER JOIN (DefM4HKSSorte INNER JOIN (DefM4EinheitMenge " & _
                    " INNER JOIN (Def1Gueteklassen INNER JOIN (Def1BaZuordnung INNER JOIN Vor4Sortimente ON " & _
                    "Def1BaZuordnung.IDBa = Vor4Sortimente.BaID) " & _
                    " ON Def1Gueteklassen.IDGuete = Vor4Sortimente.GueteVonID)" & _
                    " ON DefM4EinheitMenge.IDEHMeng = Vor4Sortimente.EinheitMengeID) " & _
                    " ON DefM4HKSSorte.IDHKSSO = Vor4Sortimente.HKSSorteID)" & _
                    " ON DefM4ZugabeBezugsgroesse.IDZugBezGr = DefM4HKSSorte.ZugBezGrID) " & _
                    " LEFT JOIN Def1Gueteklassen AS Def1Gueteklassen_1 ON Vor4Sortimente.GueteBisID = Def1Gueteklassen_1.IDGuete)" & _
                    " LEFT JOIN Def1Gueteklassen AS Def1Gueteklassen_2 ON Vor4Sortimente.NaechstAbschnittGute = " & _
                    "Def1Gueteklassen_2.IDGuete WHERE(((Vor4Sortimente.INAKT) = " & intFalse & ") And " & _
                    "((Vor4Sortimente.WZSortKZ) = " & intFalse & ")) ORDER BY Def1BaZuordnung." & strSprache
                Else
                    ' In both variants, a Sortiment row appears only when its BaID, GueteVonID,
                    ' EinheitMengeID and HKSSorteID find matches, and its HKSSorte's ZugBezGrID
                    ' does too. GueteBisID and NaechstAbschnittGute use LEFT JOINs, so unmatched
                    ' values give DBNull in Guetebis and GueteN. INAKT and WZSortKZ must both
                    ' equal intFalse.
                    strsql = "SELECT Vor4Sortimente.IDSortiment, Def1BaZuordnung." & strSprache & " AS Baumart," & _
                    " Vor4Sortimente.Sortiment, Vor4Sortimente.Datum, DefM4HKSSorte." & strSprache & " AS HKSSorte," & _
                    " Def1Gueteklassen.Guete AS Guetevon, Def1Gueteklassen_1.Guete AS Guetebis," & _
                    " Def1Gueteklassen_2.Guete AS GueteN," & _
                    " Vor4Sortimente.Klammerstamm, Vor4Sortimente.Baumfallende," & _
                    " Vor4Sortimente.KranBaum, Vor4Sortimente.KranWipfel," & _
                    " Vor4Sortimente.LaengeMin_m, Vor4Sortimente.LaengeMax_m, Vor4Sortimente.LaengeRund_m," & _
                    " DefM4ZugabeBezugsgroesse." & strSprache & " AS ZugabeBezGroesse, Vor4Sortimente.ZugabeWert," & _
                    " Vor4Sortimente.ZugabeEinheit, Vor4Sortimente.ZugabeMin_cm, Vor4Sortimente.DmDzmRind," & _
                    " DefM4EinheitMenge." & strSprache & " AS EinheitMenge, Vor4Sortimente.BHDMin_cm," & _
                    " Vor4Sortimente.BHDMax_cm, Vor4Sortimente.Entrindet, " & _
                    " Vor4Sortimente.DfMin_cm, Vor4Sortimente.DfMax_cm," & _
                    " Vor4Sortimente.DmMin_cm, Vor4Sortimente.DmMax_cm," & _
                    " Vor4Sortimente.DzMin_cm, Vor4Sortimente.DzMax_cm, Vor4Sortimente.Mittenring, Vor4Sortimente.Vermessen," & _
                    " Vor4Sortimente.Abgelaengt, Vor4Sortimente.Gesetzt, Vor4Sortimente.Abgelegt, Vor4Sortimente.INAKT," & _
                    " Vor4Sortimente.WZSortKZ, Vor4Sortimente.BaID, Vor4Sortimente.HKSSorteID," & _
                    " Vor4Sortimente.GueteVonID, Vor4Sortimente.GueteBisID, Vor4Sortimente.NaechstAbschnittGute," & _
                    " Vor4Sortimente.ZugBezGrID, Vor4Sortimente.EinheitMengeID " & _
                    " FROM ((DefM4ZugabeBezugsgroesse INNER JOIN (DefM4HKSSorte INNER JOIN (DefM4EinheitMenge " & _
                    " INNER JOIN (Def1Gueteklassen INNER JOIN (Def1BaZuordnung INNER JOIN Vor4Sortimente ON " & _
                    "Def1BaZuordnung.IDBa = Vor4Sortimente.BaID) " & _
                    " ON Def1Gueteklassen.IDGuete = Vor4Sortimente.GueteVonID)" & _
                    " ON DefM4EinheitMenge.IDEHMeng = Vor4Sortimente.EinheitMengeID) " & _
                    " ON DefM4HKSSorte.IDHKSSO = Vor4Sortimente.HKSSorteID)" & _
                    " ON DefM4ZugabeBezugsgroesse.IDZugBezGr = DefM4HKSSorte.ZugBezGrID) " & _
                    " LEFT JOIN Def1Gueteklassen AS Def1Gueteklassen_1 ON Vor4Sortimente.GueteBisID = Def1Gueteklassen_1.IDGuete)" & _
                    " LEFT JOIN Def1Gueteklassen AS Def1Gueteklassen_2 ON Vor4Sortimente.NaechstAbschnittGute = " & _
                    "Def1Gueteklassen_2.IDGuete WHERE(((Vor4Sortimente.INAKT) = " & intFalse & ") And " & _
                    "((Vor4Sortimente.WZSortKZ) = " & intFalse & ")) ORDER BY Def1BaZuordnung." & strSprache
                End If

                ' The adapter and its command builder stay in daSortiV and dcbSortiV. ucbVorSort
                ' shows Sortiment names keyed by IDSortiment.
                daSortiV = New OleDbDataAdapter(strsql, DBConnection1) 'WZ-Sortiment
                dcbSortiV = New OleDbCommandBuilder(daSortiV)
                daSortiV.Fill(dsvork, "SelVor4Sortimente") 'für Sortimentsgrid
                ucbVorSort.DataSource = dsvork.Tables("SelVor4sortimente")
                ucbVorSort.ValueMember = "IDSortiment"
                ucbVorSort.DisplayMember = "Sortiment"

                'Sortierung
                strsql = "SELECT " & strSprache & " As Sortierung, IDSort, Standard FROM DefM4Sortierung " & strStandardSort
                ' The language column is aliased as Sortierung, so the binding names stay the same
                ' whatever strSprache selects.
                daDefSort = New OleDbDataAdapter(strsql, DBConnection1)
                dcbDefSort = New OleDbCommandBuilder(daDefSort)
                daDefSort.Fill(dsvork, "DefM4Sortierung")
                ucbDefSort.DataSource = dsvork.Tables("DefM4Sortierung")
                ucbDefSort.ValueMember = "IDSort"
                ucbDefSort.DisplayMember = "Sortierung"

                ' The FROM keyword is split across two string literals, "F" and "ROM", which
                ' concatenate into one word before strStandardSort is appended.
                strsql = "SELECT " & strSprache & " As Optimierung, IDOptimierung, Standard F" _
                & "ROM DefM4Optimierung " & strStandardSort
                daDefOpt = New OleDbDataAdapter(strsql, DBConnection1)
                dcbDefOpt = New OleDbCommandBuilder(daDefOpt)
                'für Preise
                daDefOpt.Fill(dsvork, "DefM4Optimierung")
                ucbDefOpt.DataSource = dsvork.Tables("DefM4Optimierung")
                ucbDefOpt.ValueMember = "IDOptimierung"
                ucbDefOpt.DisplayMember = "Optimierung"
                'BaumartGruppe---->
                strsql = "SELECT Kurzgerm AS BAgruppe, " & strSprache & " As BaumartenGruppe, IDBaGr" & _
                " FROM DefBaGruppe WHERE ((IDBaGr = 1) OR (IDBaGr = 2)) ORDER BY IDBaGr"
                ' Only IDBaGr 1 and 2 are loaded. uddBaGr displays the Kurzgerm value under the
                ' alias BAgruppe and stores IDBaGr.
                daBaGrupp = New OleDbDataAdapter(strsql, DBConnection1)
                dcbBaGrupp = New OleDbCommandBuilder(daBaGrupp)
                daBaGrupp.Fill(dsvork, "DefBaGruppe")
                uddBaGr.DataSource = dsvork.Tables("DefBaGruppe")
                uddBaGr.ValueMember = "IDBaGr"
                uddBaGr.DisplayMember = "BAgruppe"

                'DurchmesserArt
                strsql = " SELECT IDDMArt, " & strSprache & " AS Durchmesser, Standard " & _
                " FROM DefM5DurchmesserArt " & strStandardSort
                daDArt = New OleDbDataAdapter(strsql, DBConnection1)
                dcbDArt = New OleDbCommandBuilder(daDArt)
                daDArt.Fill(dsvork, "DefM5DurchmesserArt")
                uddDArt.DataSource = dsvork.Tables("DefM5DurchmesserArt")
                uddDArt.ValueMember = "IDDMArt"
                uddDArt.DisplayMember = "Durchmesser"

                '3-Sortimentsdefinition
                'Käufer

                blnnewsorti = False
                strsql = "SELECT IDADR, Sortierung, WBName, WBVorname, PLZ, Ort, Strasse " & _
                " FROM VorAdressen WHERE IDAdrart = 3 ORDER BY Sortierung "
                ' Only VorAdressen rows with IDAdrart 3 are loaded. They are sorted and displayed
                ' by Sortierung and keyed by IDADR.
                daKauf = New OleDbDataAdapter(strsql, DBConnection1)
                dcbKauf = New OleDbCommandBuilder(daKauf)
                daKauf.Fill(dsvork, "Kaeufer")
                uddKaeufer.DataSource = dsvork.Tables("Kaeufer")
                uddKaeufer.ValueMember = "IDADR"
                uddKaeufer.DisplayMember = "Sortierung"
                'HKSKlasse Min-Wert Zugabe

                strsql = "SELECT IDHKSKl, HKSKlName, DmmRinde, vonDm_cm, bisDm_cm " & _
                " FROM Def1KlasseHKS ORDER BY IDHKSKl "
                ' Def1KlasseHKS is shared by uddHKSKlasse and ucbHKSB, so both list the same rows
                ' keyed by IDHKSKl. DmmRinde, vonDm_cm and bisDm_cm travel with each row.
                daHKSKl = New OleDbDataAdapter(strsql, DBConnection1)
                dcbHKSKl = New OleDbCommandBuilder(daHKSKl)
                daHKSKl.Fill(dsvork, "HKSKl")
                uddHKSKlasse.DataSource = dsvork.Tables("HKSKl")
                uddHKSKlasse.ValueMember = "IDHKSKl"
                uddHKSKlasse.DisplayMember = "HKSKlName"
                'HKSKlasse HKS Bauholz
                ucbHKSB.DataSource = dsvork.Tables("HKSKl")
                ucbHKSB.ValueMember = "IDHKSKl"
                ucbHKSB.DisplayMember = "HKSKlName"

                '4-Preiskalk 4.1--Holzpreise
                'einheitmenge Erlös
                strsql = "SELECT IDEHErloes, " & strSprache & " AS ErloesEH , standard " & _
                " FROM DefM5EinheitErloes " & strStandardSort
                daEHErlos = New OleDbDataAdapter(strsql, DBConnection1)
                dcbEHErlos = New OleDbCommandBuilder(daEHErlos)
                daEHErlos.Fill(dsvork, "EinheitErloes")
                uddWerteinheit.DataSource = dsvork.Tables("EinheitErloes")
                uddWerteinheit.ValueMember = "IDEHErloes"
                uddWerteinheit.DisplayMember = "ErloesEH"

                '4.2-Preiskalk-Roh-Nominalpreise
                'My Datatable EinheitMengePreise
                'grpRoNomEh
                strsql = "SELECT IDEHMeng AS ID, " & strSprache & " AS Einheit, Standard " & _
                " FROM DefM4EinheitMenge WHERE IDEHMeng > 0 and IDEHMeng < 8 " & strStandardSort & ", IDEHMeng "
                'für grpStück
                daEHMengePreis = New OleDbDataAdapter(strsql, DBConnection1)
                ' Keeping IDEHMeng greater than 0 and less than 8 leaves IDs 1 to 7. A unit with
                ' ID 8 appears in ucbEHBegr's list but not in uddMengePreisEinheit.
                dcbEHMengePreis = New OleDbCommandBuilder(daEHMengePreis)
                daEHMengePreis.Fill(dsvork, "EinheitMengePreis")
                uddMengePreisEinheit.DataSource = dsvork.Tables("EinheitMengePreis")
                uddMengePreisEinheit.ValueMember = "ID"
                uddMengePreisEinheit.DisplayMember = "Einheit"

                '4.5-Preiskalk-Rohpreis/Optimierung
                'Datatable DurchmesserArt
                'grpDAOpti
                strsql = "SELECT IDDMArt AS ID, " & strSprache & " AS DurchmesserArt, Standard " & _
                " FROM DefM5DurchmesserArt "
                ' This reads DefM5DurchmesserArt again, into a separate table with the alias
                ' DurchmesserArt and no ORDER BY. Unlike uddDArt's table, the row order here is
                ' whatever the database returns.
                daDuArtOpti = New OleDbDataAdapter(strsql, DBConnection1)
                dcbDuArtOpti = New OleDbCommandBuilder(daDuArtOpti)
                daDuArtOpti.Fill(dsvork, "DurchmesserArt")
                uddDuArtOpti.DataSource = dsvork.Tables("DurchmesserArt")
                uddDuArtOpti.ValueMember = "ID"
                uddDuArtOpti.DisplayMember = "DurchmesserArt"

                '4.6-Preiskalk-Los/EHolz/Zuschlag Abschlag (Erlös)"
                'Datatable Def1ZuAbschlagEH
                'grpUCBZUAbschlussERlös
                strsql = " SELECT Def1ZuAbschlagEH.IDZuAb, Def1ZuAbschlagEH." & _
                                strSprache & " AS Abschlagstyp, Def1Gueteklassen.Guete," & _
                         " DefM5EinheitAbschlag." & strSprache & " AS EHAbschlag," & _
                                " Def1ZuAbschlagEH.GueteID, Def1ZuAbschlagEH.EHAbschlagID" & _
                         " FROM DefM5EinheitAbschlag RIGHT JOIN (Def1Gueteklassen RIGHT JOIN Def1ZuAbschlagEH ON " & _
                                "Def1Gueteklassen.IDGuete = Def1ZuAbschlagEH.GueteID) ON DefM5EinheitAbschlag.IDEHAbschlag" & _
                                " = Def1ZuAbschlagEH.EHAbschlagID ORDER BY Def1ZuAbschlagEH.IDZuAb"
                ' Both joins are RIGHT JOINs toward Def1ZuAbschlagEH, so every Zu/Abschlag row is
                ' listed. Guete and EHAbschlag are DBNull where GueteID or EHAbschlagID has no
                ' match.
                daZuAbschl = New OleDbDataAdapter(strsql, DBConnection1)
                dcbZuAbschl = New OleDbCommandBuilder(daZuAbschl)
                daZuAbschl.Fill(dsvork, "Def1ZuAbschlagEH")
                uddZuAbschlag.DataSource = dsvork.Tables("Def1ZuAbschlagEH")
                uddZuAbschlag.ValueMember = "IDZuAb"
                uddZuAbschlag.DisplayMember = "Abschlagstyp"

                '5Gütetabelle
                '5.1-Güteklassen
                'Güteklaassenstandard R1
                strsql = "SELECT IDGQual FROM DefM3GueteQual WHERE Standard = " & intTrue
                ' These defaults use the same Standard = intTrue lookup as those at the top. The
                ' two Güte defaults are read separately, with IDHKSSO 1 for intGutstandSTH and 2
                ' for intGutstandIL.
                intGstand = readstandard(strsql)

                'Gütelängenstandard L1
                strsql = "SELECT IDGLang FROM DefM3GueteLaenge WHERE Standard = " & intTrue
                intGlang = readstandard(strsql)

                'Gütestandard f. GrG-STH Gnr
                strsql = "SELECT IDGuete FROM Def1Gueteklassen " & _
                        "WHERE (Standard = " & intTrue & " AND IDHKSSO = 1)"
                intGutstandSTH = readstandard(strsql)

                'Gütestandard f. GrG-IL Gnr
                strsql = "SELECT IDGuete FROM Def1Gueteklassen " & _
                        "WHERE (Standard = " & intTrue & " AND IDHKSSO = 2)"
                intGutstandIL = readstandard(strsql)

                'Verbinden der Datenbanken mit cnndb4

                cnnDbHieb = DBConnection1
                cnnDbWork = UserDBConnection1
                ' The two scalar reads below run over DBConnection2, which is opened here only if
                ' it is closed.
                If DBConnection2.State = ConnectionState.Closed Then
                    DBConnection2.Open()
                End If
                ' Only the first Staat row with Standard = intTrue is read, and its ID goes to
                ' FnReadDerbholzGrenze. Without such a row, sngDerbholzgrenze_cmmR keeps its
                ' earlier value.
                strsql = "SELECT IDStaat from DEF1Staat where Standard = " & intTrue
                sqlCommand = New OleDbCommand(strsql, DBConnection2)
                reader = sqlCommand.ExecuteReader
                If reader.HasRows Then
                    reader.Read()
                    sngDerbholzgrenze_cmmR = FnReadDerbholzGrenze(reader.GetValue(0))
                End If
                ' The reader is closed before sqlCommand and reader are reused for the next
                ' ExecuteReader on the same connection.
                reader.Close()

                ' Min returns one row even when no VonDM_cm is above 0, so HasRows is True in that
                ' case and GetValue(0) is DBNull. With VonDM_cm values 0, 7 and 12 in the table,
                ' intHKSKLKlein becomes 7.
                strsql = "SELECT Min(Def1KlasseHKS.VonDM_cm) AS KleinsterDM " & _
                            " FROM Def1KlasseHKS WHERE (((Def1KlasseHKS.VonDM_cm)>0 And " & _
                            "Not (Def1KlasseHKS.VonDM_cm) IS NULL))"
                sqlCommand = New OleDbCommand(strsql, DBConnection2)
                reader = sqlCommand.ExecuteReader
                If reader.HasRows Then
                    reader.Read()
                    intHKSKLKlein = reader.GetValue(0) 'Mindesdurchmesser rechne Güten
                End If
                reader.Close()


                ' The wait cursor is set only here, after the fills above. Finally resets it to
                ' Default on every way out of the Try block.
                Cursor.Current = Cursors.WaitCursor

                'Ghtload für new
                'Load Default Baum
                If Not ghtBAGerm Is Nothing Then
                    ' ReadDef1BaZuordnung runs when ghtBAGerm is Nothing or empty. If it already
                    ' holds entries, the call is skipped and those entries are kept.
                    If ghtBAGerm.Count = 0 Then
                        ReadDef1BaZuordnung()
                    End If
                Else
                    ReadDef1BaZuordnung()
                End If
                'WriteM5Holzpreise
                WriteM5Holzpreise()

                'Los-PRIORITÄT
                Me.UgrPrio.Hide()
                ' UgrPrio starts hidden, and btnLosPrio's caption is set to match that state.
                btnLosPrio.Text = "Los-Priorität einblenden"

                btnSelVorK.Enabled = False

                '4.-Preise

                'Preiskalk 4.2-Einheitstück
                'Datatable EinheitStückPreise
                'grpStck
                strsql = "SELECT IDEHStueck AS ID, " & strSprache & " AS Einheit, Standard FROM DefM6EinheitStueck " & strStandardSort
                ' DefM6EinheitStueck is shared by uddEinheitStueck and ucbStEh. Both use ID as the
                ' value and Einheit as the text.
                daDefM6EinheitStueck = New OleDbDataAdapter(strsql, DBConnection1)
                daDefM6EinheitStueck.Fill(dsvork, "DefM6EinheitStueck")
                uddEinheitStueck.DataSource = dsvork.Tables("DefM6EinheitStueck")
                uddEinheitStueck.DisplayMember = "Einheit"
                uddEinheitStueck.ValueMember = "ID"
                ucbStEh.DataSource = dsvork.Tables("DefM6EinheitStueck")
                ucbStEh.ValueMember = "ID"
                ucbStEh.DisplayMember = "Einheit"


                'Preiskalk 4.3-MWST-Satz
                'DataTable DefMWST
                'grpStück u. L/EST
                strsql = "SELECT IDMWST AS ID, Prozentsatz, Standard FROM Def1MWSTSatz " & strStandardSort
                ' The display text of the VAT choices is the Prozentsatz number itself, while the
                ' stored value is the ID.
                daMwSt = New OleDbDataAdapter(strsql, DBConnection1)
                daMwSt.Fill(dsvork, "Def1MWSTSatz")
                uddMwSt.DataSource = dsvork.Tables("Def1MWSTSatz")
                uddMwSt.DisplayMember = "Prozentsatz"
                uddMwSt.ValueMember = "ID"
                ucbStMwSt.DataSource = dsvork.Tables("Def1MWSTSatz")
                ucbStMwSt.ValueMember = "ID"
                ucbStMwSt.DisplayMember = "Prozentsatz"

                'Preiskalk 4.4-Einheitsbezug (Stück)
                'Datatable GeldMengenEinheit
                strsql = "SELECT IDEHBezug AS ID, " & strSprache & " AS EinheitBezug, Standard FROM DefM6EinheitBezug " & strStandardSort
                daEinheitBezug = New OleDbDataAdapter(strsql, DBConnection1)
                daEinheitBezug.Fill(dsvork, "DefM6EinheitBezug")
                uddEinheitBezug.DataSource = dsvork.Tables("DefM6EinheitBezug")
                uddEinheitBezug.DisplayMember = "EinheitBezug"
                uddEinheitBezug.ValueMember = "ID"


                'Preiskalk 4.5- Rohpreis/Optimierungsart
                'DataTabele HKSSorte
                'grpOPThki
                strsql = "SELECT IDHKSSO AS ID, " & strSprache & " AS HKSSorte, Def, Standard, ZugBezGrID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm " & _
                " FROM DefM4HKSSorte " & strStandardSort
                ' Aliasing IDHKSSO as ID keeps the ValueMember the same as in the earlier HKSSorte
                ' lists. The Def column is loaded here but not in those lists.
                daHKSSorte = New OleDbDataAdapter(strsql, DBConnection1)
                daHKSSorte.Fill(dsvork, "DefM4HKSSort")
                uddHKSSorte.DataSource = dsvork.Tables("DefM4HKSSort")
                uddHKSSorte.DisplayMember = "HKSSorte"
                uddHKSSorte.ValueMember = "ID"


                'Preiskalk 5-Erlöskalkulation
                'An Preiskalk 5.4.1 (Grubbe 3) 5.4.2 (Grubbe 5) werden benötigt
                'Preiskalk 5.4.1-Begrenzungsart (Grubbe 3)
                strsql = "SELECT IDBGArt AS ID, " & strSprache & " AS Begrenzungsart, Standard FROM DefM6Begrenzungsart " & strStandardSort
                ' DefM6Begrenzungsart is shared by uddBegrenzungsart and ucbBegr, both keyed by
                ' ID.
                daBegrenzungsart = New OleDbDataAdapter(strsql, DBConnection1)
                daBegrenzungsart.Fill(dsvork, "DefM6Begrenzungsart")

                uddBegrenzungsart.DataSource = dsvork.Tables("DefM6Begrenzungsart")
                uddBegrenzungsart.DisplayMember = "Begrenzungsart"
                uddBegrenzungsart.ValueMember = "ID"
                ucbBegr.DataSource = dsvork.Tables("DefM6Begrenzungsart")
                ucbBegr.ValueMember = "ID"
                ucbBegr.DisplayMember = "Begrenzungsart"

                'Preiskalk 5.4.2-Tarifseillinie
                'Datatable def1tarifseillinie
                'Grubbe 5
                strsql = "SELECT IDTarifSL AS ID, " & strSprache & " AS Tarif FROM Def1TarifSeillinie ORDER BY IDTarifSL"
                ' The query selects no Standard column and sorts by IDTarifSL instead of
                ' strStandardSort. uddTarifSeillinie and ucbTarif share the result.
                daTarifSeillinie = New OleDbDataAdapter(strsql, DBConnection1)
                daTarifSeillinie.Fill(dsvork, "Def1TarifSeillinie")
                uddTarifSeillinie.DataSource = dsvork.Tables("Def1TarifSeillinie")
                uddTarifSeillinie.DisplayMember = "Tarif"
                uddTarifSeillinie.ValueMember = "ID"
                ucbTarif.DataSource = dsvork.Tables("Def1TarifSeillinie")
                ucbTarif.ValueMember = "ID"
                ucbTarif.DisplayMember = "Tarif"
                'Preiskalk EREA extra Fenster Hieb auswahl
                strsql = "SELECT IDESTKl AS ID, ESTKlName, VonDm_cmoR, BisDm_cmoR FROM DefM6KlasseEST ORDER BY DefM6KlasseEST.IDESTKl"
                ' DefM6KlasseEST is shared by ucbHeKlasse and uddKlasseEST. VonDm_cmoR and
                ' BisDm_cmoR come with each row but are not bound.
                daDefM6KlasseEST = New OleDbDataAdapter(strsql, DBConnection1)
                daDefM6KlasseEST.Fill(dsvork, "DefM6KlasseEST")
                ucbHeKlasse.DataSource = dsvork.Tables("DefM6KlasseEST")
                ucbHeKlasse.ValueMember = "ID"
                ucbHeKlasse.DisplayMember = "ESTKlName"
                'EST grpEAKl
                uddKlasseEST.DataSource = dsvork.Tables("DefM6KlasseEST")
                uddKlasseEST.ValueMember = "ID"
                uddKlasseEST.DisplayMember = "ESTKlName"

                'BaAll
                strsql = "SELECT IDBA, " & strSprache & " AS Baumart FROM Def1BaZuordnung ORDER BY IDBA"
                ' Without a filter, this list includes rows with IDBA 0 or below, which the
                ' DefBaZuAlle and DefBaAlle lists leave out.
                daDef1BaZu = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1BaZu.Fill(dsvork, "Def1BaZuordnungall")
                uddBaAll.DataSource = dsvork.Tables("Def1BaZuordnungall")
                uddBaAll.ValueMember = "IDBA"
                uddBaAll.DisplayMember = "Baumart"

                'Def1Lohn1
                strsql = "SELECT IDStdLohn, StdLohn, " & strSprache & " AS Bezeichnung FROM Def1LohnStunde ORDER BY IDStdLohn"
                ' Def1LohnStunde is shared by ucbLohn, ucbLohnEST and uddLohnStd. They display
                ' StdLohn and store IDStdLohn, so two rates with equal StdLohn look alike but keep
                ' distinct IDs.
                daDef1Lohnstunde = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1Lohnstunde.Fill(dsvork, "Def1LohnStunde")
                'für ZTLohn
                ucbLohn.DataSource = dsvork.Tables("Def1LohnStunde")
                ucbLohn.ValueMember = "IDStdLohn"
                ucbLohn.DisplayMember = "StdLohn"

                'für EST
                ucbLohnEST.DataSource = dsvork.Tables("Def1LohnStunde")
                ucbLohnEST.ValueMember = "IDStdLohn"
                ucbLohnEST.DisplayMember = "StdLohn"
                'für grpHK vorarb. Stundenlohn
                uddLohnStd.DataSource = dsvork.Tables("Def1LohnStunde")
                uddLohnStd.ValueMember = "IDStdLohn"
                uddLohnStd.DisplayMember = "StdLohn"

                'Preise 6.3/4/5/6
                'Datable Def1Maschine
                'grpZL,grpST, grpEST, grpSaE
                strsql = "SELECT IDMasch, Datum, MaschName, Mietsatz, FaellenAufarbeiten, Ruecken, Entrinden, Regie, Unternehmer, HerkunftID" & _
                " FROM Def1Maschine ORDER BY MaschName"
                ' Def1Maschine is shared by four controls. ucbZTMietsatz uses Mietsatz as both
                ' value and text, so it yields a rate, while ucbMasch, ucbStMasch and uddMasch
                ' yield IDMasch.
                daDef1Maschine = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1Maschine.Fill(dsvork, "Def1Maschine")
                ucbZTMietsatz.DataSource = dsvork.Tables("Def1Maschine")
                ucbZTMietsatz.ValueMember = "Mietsatz"
                ucbZTMietsatz.DisplayMember = "Mietsatz"
                'grpMasch vorabeit
                ucbMasch.DataSource = dsvork.Tables("Def1Maschine")
                ucbMasch.ValueMember = "IDMasch"
                ucbMasch.DisplayMember = "MaschName"
                'für STück
                ucbStMasch.DataSource = dsvork.Tables("Def1Maschine")
                ucbStMasch.ValueMember = "IDMasch"
                ucbStMasch.DisplayMember = "MaschName"
                'Haubtteil
                uddMasch.DataSource = dsvork.Tables("Def1Maschine")
                uddMasch.ValueMember = "IDMasch"
                uddMasch.DisplayMember = "MaschName"

                'Datatable EinheitZeit
                'grpZL,grpST, grpEST, grpSaE
                strsql = "SELECT IDEHZeitPK, IDMotormanuell, IDEHZeit, Leistung, " & strSprache & " AS Einheit" & _
                " FROM DefM6EinheitZeit ORDER BY IDMotormanuell, IDEHZeit "
                ' Rows are sorted by IDMotormanuell, then IDEHZeit. uddEinheitZeit and ucbLEH
                ' store IDEHZeitPK, not IDEHZeit.
                daDefM6EinheitZeit = New OleDbDataAdapter(strsql, DBConnection1)
                daDefM6EinheitZeit.Fill(dsvork, "DefM6EinheitZeit")

                'haupte
                uddEinheitZeit.DataSource = dsvork.Tables("DefM6EinheitZeit")
                uddEinheitZeit.ValueMember = "IDEHZeitPK"
                uddEinheitZeit.DisplayMember = "Einheit"

                'grpMasch.grpVorArb.einheitZeit.Einheit
                ucbLEH.DataSource = dsvork.Tables("DefM6EinheitZeit")
                ucbLEH.ValueMember = "IDEHZeitPK"
                ucbLEH.DisplayMember = "Einheit"

                'Lohnform
                'grpZL 
                strsql = "SELECT IDLohn AS ID, " & strSprache & " AS Lohnform, Standard" & _
                " FROM DefM6Lohnform " & strStandardSort
                ' DefM6Lohnform is shared by uddLohnform and ucbLohnform, both keyed by ID.
                daLohnform = New OleDbDataAdapter(strsql, DBConnection1)
                daLohnform.Fill(dsvork, "DefM6Lohnform")

                'haupteil
                uddLohnform.DataSource = dsvork.Tables("DefM6Lohnform")
                uddLohnform.DisplayMember = "Lohnform"
                uddLohnform.ValueMember = "ID"

                'grpST
                ucbLohnform.DataSource = dsvork.Tables("DefM6Lohnform")
                ucbLohnform.ValueMember = "ID"
                ucbLohnform.DisplayMember = "Lohnform"

                '8 Tarife
                '8.1 Rote Tabelle Def1TarifStueck

                strsql = "SELECT Def1TarifStueck.IDTarifNr, Def1TarifStueck.Datum," & _
                " Def1TarifStueck.TarifName, Def1TarifStueck.EinheitBezugID," & _
                " DefM6EinheitBezug." & strSprache & " AS BezugEinheit," & _
                " Def1TarifStueck.EinheitStueckID," & _
                " DefM6EinheitStueck." & strSprache & " AS StEinheit," & _
                " Def1TarifStueck.MwSt, Def1TarifStueck.MwSt_pz, Def1TarifStueck.Bemerkung," & _
                " Def1TarifStueck.HerkunftID, Def1Forstamt.ForstamtName" & _
                " FROM Def1Forstamt INNER JOIN (DefM6EinheitBezug INNER JOIN" & _
                " (DefM6EinheitStueck INNER JOIN Def1TarifStueck ON DefM6EinheitStueck.IDEHStueck =" & _
                " Def1TarifStueck.EinheitStueckID) ON DefM6EinheitBezug.IDEHBezug = Def1TarifStueck.EinheitBezugID) ON Def1Forstamt.IDHerkunft = Def1TarifStueck.HerkunftID" & _
                " ORDER BY Def1TarifStueck.IDTarifNr"
                ' The INNER JOINs list a Stück tariff only when its Forstamt, EinheitBezug and
                ' EinheitStueck rows all exist. ucbStTarif and uddTarifStueck share the result.
                daDef1TarifStueckAusw = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1TarifStueckAusw.Fill(dsvork, "Def1TarifStueckAusw")

                'für grpStuckm
                ucbStTarif.DataSource = dsvork.Tables("Def1TarifStueckAusw")
                ucbStTarif.ValueMember = "IDTarifNr"
                ucbStTarif.DisplayMember = "TarifName"
                'für haupteil
                uddTarifStueck.DataSource = dsvork.Tables("Def1TarifStueckAusw")
                uddTarifStueck.ValueMember = "IDTarifNr"
                uddTarifStueck.DisplayMember = "TarifName"

                '8.1 Rote Tabelle Def1TarifStueckWert
                strsql = "SELECT Def1TarifStueckWert.IDTarifNr, Def1TarifStueckWert.BezugVon," & _
                " Def1TarifStueckWert.BezugBis, Def1TarifStueckWert.LohnKosten," & _
                " Def1TarifStueckWert.Sachkosten, Def1TarifStueckWert.HerkunftID," & _
                " Def1Forstamt.ForstamtName" & _
                " FROM Def1Forstamt INNER JOIN Def1TarifStueckWert" & _
                " ON Def1Forstamt.IDHerkunft = Def1TarifStueckWert.HerkunftID "

                ' There is no ORDER BY. ucbStLK and uddTarifStueckWert use LohnKosten itself as
                ' the value, so they return a cost figure, and equal costs from different tariffs
                ' appear as separate entries.
                daDef1TarifStueckWertAusw = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1TarifStueckWertAusw.Fill(dsvork, "Def1TarifStueckWertAusw")

                'für grpstuckm
                ucbStLK.DataSource = dsvork.Tables("Def1TarifStueckWertAusw")
                ucbStLK.ValueMember = "LohnKosten"
                ucbStLK.DisplayMember = "LohnKosten"
                'für Hauptteil
                uddTarifStueckWert.DataSource = dsvork.Tables("Def1TarifStueckWertAusw")
                uddTarifStueckWert.ValueMember = "LohnKosten"
                uddTarifStueckWert.DisplayMember = "LohnKosten"

                ' A row is kept when HKSSorteID or HKSKlasseID is non-zero. The pairs (0, 3) and
                ' (2, 0) are listed, while (0, 0) is not, and neither is a row where both are
                ' Null.
                strsql = "SELECT Def1TarifStueckWert.IDTarifNr, Def1TarifStueckWert.HKSSorteID," & _
                " Def1TarifStueckWert.HKSKlasseID, Def1TarifStueckWert.LohnKosten," & _
                " Def1TarifStueckWert.Sachkosten, Def1TarifStueckWert.HerkunftID" & _
                " FROM Def1TarifStueckWert WHERE ((HKSSorteID <> 0) OR (HKSKlasseID <> 0)) ORDER BY HKSSorteID, HKSKlasseID "

                daDef1TarifStueckWertInfo = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1TarifStueckWertInfo.Fill(dsvork, "Def1TarifStueckWertInfo")
                ' ugrStTarifInfo is bound directly to this table, sorted by HKSSorteID and then
                ' HKSKlasseID.
                ugrStTarifInfo.DataSource = dsvork.Tables("Def1TarifStueckWertInfo")

                '8.2 Tarif Zeitlohn Rote Tabelle Def1Tar1ifZeit
                strsql = "SELECT  Def1TarifZeit.IDTarifNr, Def1TarifZeit.Datum, Def1TarifZeit.TarifName," & _
                " Def1TarifZeit.MotormanuellID, " & _
                " Def1TarifZeit.EinheitBezugID," & _
                " DefM6EinheitBezug." & strSprache & " AS BezugEinheit," & _
                " Def1TarifZeit.EinheitZeitID," & _
                " DefM6EinheitZeit." & strSprache & " AS StEinheit," & _
                " Def1TarifZeit.Bemerkung, Def1TarifZeit.HerkunftID, Def1Forstamt.ForstamtName" & _
                " FROM Def1Forstamt INNER JOIN (DefM6EinheitBezug INNER JOIN (Def1TarifZeit LEFT JOIN" & _
                " DefM6EinheitZeit ON Def1TarifZeit.EinheitZeitID = DefM6EinheitZeit.IDEHZeitPK) ON" & _
                " DefM6EinheitBezug.IDEHBezug = Def1TarifZeit.EinheitBezugID) ON" & _
                " Def1Forstamt.IDHerkunft = Def1TarifZeit.HerkunftID" & _
                " ORDER BY Def1TarifZeit.IDTarifNr "
                ' Def1TarifZeit is LEFT JOINed to DefM6EinheitZeit on IDEHZeitPK, so a tariff
                ' without a time unit still appears, with StEinheit DBNull. The Forstamt and
                ' EinheitBezug joins are INNER and drop tariffs that lack those rows.
                daDef1TarifZeitAusw = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1TarifZeitAusw.Fill(dsvork, "Def1TarifZeitAusw")

                'für grpStuckm
                ucbLZ.DataSource = dsvork.Tables("Def1TarifZeitAusw")
                ucbLZ.ValueMember = "IDTarifNr"
                ucbLZ.DisplayMember = "TarifName"
                'für Haupt
                uddTarifZeit.DataSource = dsvork.Tables("Def1TarifZeitAusw")
                uddTarifZeit.ValueMember = "IDTarifNr"
                uddTarifZeit.DisplayMember = "TarifName"
                'Def1TarifZeitWert
                strsql = "SELECT Def1TarifZeitWert.IDTarifNr, Def1TarifZeitWert.BezugVon, Def1TarifZeitWert.BezugBis," & _
                " Def1TarifZeitWert.WertLeistungMaschine, Def1TarifZeitWert.WertArbeiter," & _
                " Def1TarifZeitWert.WertMSaege, Def1TarifZeitWert.HerkunftID, Def1Forstamt.ForstamtName" & _
                " FROM Def1Forstamt INNER JOIN Def1TarifZeitWert ON" & _
                " Def1Forstamt.IDHerkunft = Def1TarifZeitWert.HerkunftID" & _
                " ORDER BY Def1TarifZeitWert.IDTarifNr, Def1TarifZeitWert.BezugVon, Def1TarifZeitWert.BezugBis "

                ' Rows are sorted by IDTarifNr, BezugVon and BezugBis. ucbAnzahl and ucbArbeiter
                ' share this table and return WertLeistungMaschine and WertArbeiter values rather
                ' than IDs.
                daDef1TarifZeitWertAusw = New OleDbDataAdapter(strsql, DBConnection1)
                daDef1TarifZeitWertAusw.Fill(dsvork, "Def1TarifZeitWertAusw")

                'für grpStuckm
                ucbAnzahl.DataSource = dsvork.Tables("Def1TarifZeitWertAusw")
                ucbAnzahl.ValueMember = "WertLeistungMaschine"
                ucbAnzahl.DisplayMember = "WertLeistungMaschine"
                ucbArbeiter.DataSource = dsvork.Tables("Def1TarifZeitWertAusw")
                ucbArbeiter.ValueMember = "WertArbeiter"
                ucbArbeiter.DisplayMember = "WertArbeiter"

                'Def1ZeitWert zum grpStuckm einfügen in StückZeitEinheit und LohnKosten einfügen
                'zugehörig


                '8.3.- Stückkosten
                'LohnKosten aus Tarif stück
                'Sachkosten und MasterHKSSorte aus Tarif stück Wert

                'Def1ESTSatz
                strsql = "SELECT IDEST AS ID, " & strSprache & " AS Art, Standard FROM DefM6ESTStuecksaetze " & strStandardSort
                daDefM6ESTStuecksatz = New OleDbDataAdapter(strsql, DBConnection1)
                daDefM6ESTStuecksatz.Fill(dsvork, "DefM6ESTStuecksaetze")

                'für Haupteil
                uddArtaEST.DataSource = dsvork.Tables("DefM6ESTStuecksaetze")
                uddArtaEST.DisplayMember = "Art"
                uddArtaEST.ValueMember = "ID"

                'Teilarbeit
                strsql = "SELECT IDTA AS ID, " & strSprache & " AS Teilarbeit, Motormanuell, FaellenAufarbeiten, " & _
                         "Ruecken, Entrinden, EST, Energieholz FROM Def1Teilarbeit ORDER BY IDTA"
                ' Def1Teilarbeit is shared by uddTeilarbeit and ucbTA. Motormanuell,
                ' FaellenAufarbeiten, Ruecken, Entrinden, EST and Energieholz come with each row.
                daTeilarbeit = New OleDbDataAdapter(strsql, DBConnection1)
                daTeilarbeit.Fill(dsvork, "Def1Teilarbeit")
                'für grpbeh
                uddTeilarbeit.DataSource = dsvork.Tables("Def1Teilarbeit")
                uddTeilarbeit.DisplayMember = "Teilarbeit"
                uddTeilarbeit.ValueMember = "ID"
                'UCB TA+FA 
                ucbTA.DataSource = dsvork.Tables("Def1Teilarbeit")
                ucbTA.ValueMember = "ID"
                ucbTA.DisplayMember = "Teilarbeit"
                ' ucbTA is put on its first row only when the table has rows. An empty
                ' Def1Teilarbeit leaves it without an active row instead of throwing.
                If ucbTA.Rows.Count > 0 Then
                    ucbTA.ActiveRow = ucbTA.Rows(0)
                End If


                '8.4 Seillinie/Einsatzart (ausblenden beim EndeNH)
                'grpSL
                strsql = "SELECT IDEinart AS ID, " & strSprache & " AS Einsatzart, Standard" & _
                " FROM DefM6Einsatzart " & strStandardSort
                daEinsatzart = New OleDbDataAdapter(strsql, DBConnection1)
                daEinsatzart.Fill(dsvork, "DefM6Einsatzart")
                'für hauptteil
                uddEinsatzart.DataSource = dsvork.Tables("DefM6Einsatzart")
                uddEinsatzart.DisplayMember = "Einsatzart"
                uddEinsatzart.ValueMember = "ID"

                ucbEinsatz.DataSource = dsvork.Tables("DefM6Einsatzart")
                ucbEinsatz.ValueMember = "ID"
                ucbEinsatz.DisplayMember = "Einsatzart"
                ' ucbEinsatz starts on its first row in strStandardSort order, and intEinsatz
                ' takes that row's ID. With an empty table, intEinsatz keeps its previous value.
                If ucbEinsatz.Rows.Count > 0 Then
                    ucbEinsatz.ActiveRow = ucbEinsatz.Rows(0)
                    intEinsatz = ucbEinsatz.Rows(0).Cells("ID").Value
                End If

                '8.5 Verfahren mit Zuordnung (ausblenden beim EndeNH)
                'Verfahren
                'grpstuckm
                loadVerfahren()

                ' loadVerfahren runs just before this, after the tariff tables are filled. ucbLZ
                ' and ucbStLK are then moved to their first row, each only when it has rows.
                If ucbLZ.Rows.Count > 0 Then
                    ucbLZ.ActiveRow = ucbLZ.Rows(0)
                End If
                If ucbStLK.Rows.Count > 0 Then
                    ucbStLK.ActiveRow = ucbStLK.Rows(0)
                End If


                ' grpModellCopy is hidden in either mode once loading reaches this point.
                grpModellCopy.Visible = False

            End If
        Catch ex As Exception
            ' Any exception ends the load at the failing statement, so tables and bindings after
            ' it stay unset. The message shows the method name and the exception text.
            MsgBox("formVork_Load: " & vbCrLf & ex.Message)
        Finally
            ' This also runs after the Exit Sub branches and after exceptions, so the cursor is
            ' reset even when loading stopped early.
            Cursor.Current = Cursors.Default
        End Try

    End Sub

End Class
