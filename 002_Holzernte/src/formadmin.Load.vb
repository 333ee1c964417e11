' Loads every table the administration form edits or looks up into the shared DataSet dsAdmin and
' binds each one to its UltraGrid, UltraDropDown or DataGridView. One OleDb connection, built from
' clsDB.strDBConnection and opened once, serves every adapter. Each block builds a SELECT in
' strsql, creates an OleDbDataAdapter, fills a named DataTable and then binds it. Editable tables
' keep their adapter, and usually command-builder statements, in form-level fields that outlive
' Load, while pure lookups are only filled. Order matters: dropdowns that reuse a grid's table
' must follow its Fill, and the two tariff relations need both parent and child tables filled
' first.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fires before the form is first displayed, so every grid and dropdown is already
    ''' populated when the user first sees the window.
    ''' </summary>
    Private Sub formadmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is assigned outside the Try, so it is in place before Open further
        ' down. Every adapter in this handler shares this one connection object rather than
        ' opening its own.
        DbConnection1.ConnectionString = clsDB.strDBConnection
        ' The wait cursor covers all database round trips. The Catch and the Finally branch both
        ' set it back to the default, so a failing query does not leave the wait cursor showing.
        Cursor.Current = Cursors.WaitCursor
        ' Everything after this point runs in one Try, so the first failing query or missing
        ' column skips all later loads while the tables filled before it stay bound.
        Try
            ' The same lib_ultragrid key-action setup is applied to each editable grid before any
            ' data is bound. A new editable grid added to the form needs its own call in this
            ' list.
            lib_ultragrid.CustomizeKeyActions(ugrStaat)
            lib_ultragrid.CustomizeKeyActions(ugrUmrechn)
            lib_ultragrid.CustomizeKeyActions(ugrHKS)
            lib_ultragrid.CustomizeKeyActions(ugrMess)
            lib_ultragrid.CustomizeKeyActions(ugrGuete)
            lib_ultragrid.CustomizeKeyActions(ugrTeilarbeit)
            lib_ultragrid.CustomizeKeyActions(ugrBaumzu)
            lib_ultragrid.CustomizeKeyActions(ugrAbschlag)
            lib_ultragrid.CustomizeKeyActions(ugrBenutz)
            lib_ultragrid.CustomizeKeyActions(ugrMWSTSatz)
            lib_ultragrid.CustomizeKeyActions(ugrZahlbed)
            lib_ultragrid.CustomizeKeyActions(ugrKoll)
            lib_ultragrid.CustomizeKeyActions(ugrBL)
            lib_ultragrid.CustomizeKeyActions(ugrLaenderSpez)
            lib_ultragrid.CustomizeKeyActions(ugrMasch)
            lib_ultragrid.CustomizeKeyActions(ugrLohnNK)
            lib_ultragrid.CustomizeKeyActions(ugrLohnStunde)
            lib_ultragrid.CustomizeKeyActions(ugrLohnTarif)
            lib_ultragrid.CustomizeKeyActions(ugrTarifSeillinie)
            lib_ultragrid.CustomizeKeyActions(ugrStk)
            lib_ultragrid.CustomizeKeyActions(ugrZeit)
            lib_ultragrid.CustomizeKeyActions(ugrAbschlag)
            lib_ultragrid.CustomizeKeyActions(ugrKSV)
            lib_ultragrid.CustomizeKeyActions(ugrKSVZusatz)
            lib_ultragrid.CustomizeKeyActions(ugrMGV)
            lib_ultragrid.CustomizeKeyActions(ugrMGVStufe)
            lib_ultragrid.CustomizeKeyActions(ugrWIND)
            lib_ultragrid.CustomizeKeyActions(ugrWINDStufe)
            lib_ultragrid.CustomizeKeyActions(ugrWV)
            lib_ultragrid.CustomizeKeyActions(ugrWVStufe)
            ' Width and height are set before maximizing, so 1016 by 734 becomes the size the
            ' window returns to when the user restores it from the maximized state.
            Me.Height = 734
            Me.Width = 1016
            WindowState = FormWindowState.Maximized
            ' Opening the connection once here means each Fill below finds it already open and
            ' leaves it open, instead of opening and closing it for each of the several dozen
            ' queries. The connection is still open when Load ends.
            DbConnection1.Open()
            '************************************************************************
            '********KOMPARTIMENT-KOEFFIZIENTEN  Baumassenermittlung*****************

            strsql = "SELECT IDBAHolzernte, IDBABiomasseKompartiment, BiomasseKorrFaktor FROM zDef_BioKompBA"
            ' The ORDER BY only fixes the order in which the grid first lists the species mapping;
            ' users can still reorder rows in the grid afterwards.
            strsql = strsql & " ORDER BY IDBAHolzernte"
            daBiomassKompBA = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            ' The command builder derives INSERT, DELETE and UPDATE statements from this
            ' single-table SELECT. GetDeleteCommand and GetUpdateCommand throw when the table
            ' exposes no primary key or unique column, and that exception ends the whole load
            ' through the Catch below.
            Dim BiomassKompBACB As New System.Data.OleDb.OleDbCommandBuilder(daBiomassKompBA)
            ' The generated commands are stored on the form-level adapter, so a later Update on
            ' daBiomassKompBA writes grid edits back to zDef_BioKompBA through them.
            daBiomassKompBA.InsertCommand = BiomassKompBACB.GetInsertCommand()
            daBiomassKompBA.DeleteCommand = BiomassKompBACB.GetDeleteCommand()
            daBiomassKompBA.UpdateCommand = BiomassKompBACB.GetUpdateCommand()


            ' Fill creates the DataTable named zDef_BioKompBA inside dsAdmin on first use. Any
            ' later lookup or binding has to use that same table name.
            daBiomassKompBA.Fill(dsAdmin, "zDef_BioKompBA")
            ' The DataGridView is bound straight to the DataTable, so edits change rows in dsAdmin
            ' only. Nothing reaches the database until the adapter's Update runs.
            dgvDefBiomassKompBA.DataSource = dsAdmin.Tables("zDef_BioKompBA")

            strsql = "SELECT IDBaumart, Baumart, IDKompartiment, KompartimentName, koeff_bhd, exp_bhd, exp_hoe, shift, Function, Model FROM zDef_BioKompKoeff"
            ' Sorting by species and then by compartment lists all coefficient rows of one species
            ' together, with its compartments in ascending ID order.
            strsql = strsql & " ORDER BY IDBaumart, IDKompartiment"
            ' Same adapter, builder and command pattern as the species mapping above. The
            ' statements the builder generates cover exactly the ten columns named in this SELECT.
            daBiomassKompKoef = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BiomassKompKoefCB As New System.Data.OleDb.OleDbCommandBuilder(daBiomassKompKoef)
            daBiomassKompKoef.InsertCommand = BiomassKompKoefCB.GetInsertCommand()
            daBiomassKompKoef.DeleteCommand = BiomassKompKoefCB.GetDeleteCommand()
            daBiomassKompKoef.UpdateCommand = BiomassKompKoefCB.GetUpdateCommand()


            ' The coefficients land in their own DataTable, zDef_BioKompKoeff, which feeds only
            ' the second biomass DataGridView.
            daBiomassKompKoef.Fill(dsAdmin, "zDef_BioKompKoeff")
            dgvDefBiomassKompKoef.DataSource = dsAdmin.Tables("zDef_BioKompKoeff")

            '*******Stoffgehalt

            strsql = "SELECT IDBAHolzernte, IDBANaehrstoff FROM zDef_StoffgehaltBA"
            ' The nutrient mapping is ordered by the harvest species key, the same ordering used
            ' for the biomass species mapping.
            strsql = strsql & " ORDER BY IDBAHolzernte"
            ' The builder needs a key on zDef_StoffgehaltBA to produce the delete and update
            ' statements taken below. Without one, the load stops here.
            daStoffgehaltBA = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim StoffgehaltBACB As New System.Data.OleDb.OleDbCommandBuilder(daStoffgehaltBA)
            daStoffgehaltBA.InsertCommand = StoffgehaltBACB.GetInsertCommand()
            daStoffgehaltBA.DeleteCommand = StoffgehaltBACB.GetDeleteCommand()
            daStoffgehaltBA.UpdateCommand = StoffgehaltBACB.GetUpdateCommand()

            daStoffgehaltBA.Fill(dsAdmin, "zDef_StoffgehaltBA")
            dgvDefStoffgehaltBA.DataSource = dsAdmin.Tables("zDef_StoffgehaltBA")

            strsql = "SELECT IDElement, ElementName, IDBaumart, BaumartName, IDKompartiment, KompartimentName, Stoffgehalt_gProKg, IDBKEinordnung, BKEinordnungBez FROM zDef_StoffgehaltKoeff"
            ' Three sort keys nest the rows. For one element, every species block lists its
            ' compartments in order, so element 1, species 2 and compartment 3 follows element 1,
            ' species 2 and compartment 2.
            strsql = strsql & " ORDER BY IDElement, IDBaumart, IDKompartiment"
            daStoffgehaltKoef = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim StoffgehaltKoefCB As New System.Data.OleDb.OleDbCommandBuilder(daStoffgehaltKoef)
            daStoffgehaltKoef.InsertCommand = StoffgehaltKoefCB.GetInsertCommand()
            daStoffgehaltKoef.DeleteCommand = StoffgehaltKoefCB.GetDeleteCommand()
            daStoffgehaltKoef.UpdateCommand = StoffgehaltKoefCB.GetUpdateCommand()


            ' The nutrient contents fill zDef_StoffgehaltKoeff and are bound to their own
            ' DataGridView right after.
            daStoffgehaltKoef.Fill(dsAdmin, "zDef_StoffgehaltKoeff")
            dgvDefStoffgehaltKoef.DataSource = dsAdmin.Tables("zDef_StoffgehaltKoeff")
            '************************************************************************


            'ELDAT-TABELLEN
            strsql = "SELECT EL_Baumarten.BAKEY, EL_Baumarten.BAUMART, EL_Baumarten.BOTNAME " _
                   & " FROM EL_Baumarten" _
                   & " ORDER BY EL_Baumarten.BAKEY "
            ' The ELDAT tables get an adapter and a builder, but no commands are taken from the
            ' builder here. They are only filled and used as dropdown sources.
            daELDATBA = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim ELDATBACB As New System.Data.OleDb.OleDbCommandBuilder(daELDATBA)
            daELDATBA.Fill(dsAdmin, "ELDATBA")
            ' Only the DataSource is assigned to this dropdown. This handler does not set which of
            ' the three species columns it shows or stores.
            uddELDATBA.DataSource = dsAdmin.Tables("ELDATBA")

            strsql = "SELECT EL_Guete.GTKEY, EL_Guete.GTBEZ" _
                   & " FROM EL_Guete" _
                   & " ORDER BY EL_Guete.GTKEY "
            ' Grade keys and names from EL_Guete are read the same way as the species list. The
            ' table is ordered by its key GTKEY.
            daELDATGuete = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim ELDATGueteCB As New System.Data.OleDb.OleDbCommandBuilder(daELDATGuete)
            daELDATGuete.Fill(dsAdmin, "ELDATGuete")
            uddELGuete.DataSource = dsAdmin.Tables("ELDATGuete")

            strsql = "SELECT EL_Staerkeklasse.STKLKEY, EL_Staerkeklasse.STKL" _
                   & " FROM EL_Staerkeklasse " _
                   & " ORDER BY EL_Staerkeklasse.STKLKEY "
            ' Strength classes are loaded in STKLKEY order into the ELDATSTKL table for uddELSTKL.
            daELDATSTKL = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim ELDATSTLCB As New System.Data.OleDb.OleDbCommandBuilder(daELDATSTKL)
            daELDATSTKL.Fill(dsAdmin, "ELDATSTKL")
            uddELSTKL.DataSource = dsAdmin.Tables("ELDATSTKL")

            strsql = "SELECT EL_Staaten.STKEY, EL_Staaten.STAAT " _
                   & " FROM EL_Staaten" _
                   & " ORDER BY EL_Staaten.STKEY "
            ' Country keys and names from EL_Staaten fill the ELDATStaat table, ordered by STKEY.
            daELDATStaat = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim ELDATStaatCB As New System.Data.OleDb.OleDbCommandBuilder(daELDATStaat)
            daELDATStaat.Fill(dsAdmin, "ELDATStaat")
            uddELDATStaat.DataSource = dsAdmin.Tables("ELDATStaat")

            'Forstamt als DropdownGrid (28.08.2006)
            strsql = "SELECT IDHerkunft, Def1Staat." & clsDB.strSprache & " AS Staat, Def1Bundesland." & clsDB.strSprache & " AS Bundesland, IDForstamt, ForstamtName" _
                   & " FROM (Def1Forstamt INNER JOIN Def1Bundesland" _
                   & " ON Def1Forstamt.IDBL = Def1Bundesland.IDBL) INNER JOIN Def1Staat" _
                   & " ON Def1Forstamt.IDStaat = Def1Staat.IDStaat"
            ' This query joins three tables and gets no command builder, because such builders
            ' only handle single-table selects, so the forest office list is a read-only lookup.
            ' Its Staat and Bundesland come from the column named by clsDB.strSprache: if that
            ' value were X, the select would read Def1Staat.X AS Staat and Def1Bundesland.X AS
            ' Bundesland.
            daForstamt = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)

            ' The query has no ORDER BY, so the dropdown lists the offices in whatever order the
            ' database returns them.
            daForstamt.Fill(dsAdmin, "Def1Forstamt")
            uddForstamt.DataSource = dsAdmin.Tables("Def1Forstamt")
            ' The dropdown shows the office name but stores IDHerkunft, so a cell edited through
            ' it keeps the origin ID, not the name.
            uddForstamt.DisplayMember = "Forstamtname"
            uddForstamt.ValueMember = "IDHerkunft"

            strsql = "SELECT EL_Bundesland.BLKEY, EL_Bundesland.BUNDESLAND " _
                   & " FROM EL_Bundesland" _
                   & " ORDER BY EL_Bundesland.BLKEY "
            ' The state list follows the same read-only ELDAT pattern, ordered by BLKEY.
            daELDATBL = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim ELDATBLCB As New System.Data.OleDb.OleDbCommandBuilder(daELDATBL)

            daELDATBL.Fill(dsAdmin, "ELDATBL")
            uddELDATBL.DataSource = dsAdmin.Tables("ELDATBL")
            ' Display and value are both BLKEY, so this dropdown shows and stores the raw key code
            ' and not the state's name.
            uddELDATBL.DisplayMember = "BLKEY"
            uddELDATBL.ValueMember = "BLKEY"
            'ENDE ELDAT-TABELLEN

            strsql = "SELECT IDStaat, " & clsDB.strSprache & " AS Staat, Standard, DerbholzZopf_cmmR, StaatNr" _
                   & " FROM Def1Staat" _
                   & " ORDER BY IDStaat"
            ' The language column chosen by clsDB.strSprache is aliased to Staat, so the grid and
            ' the dropdown below see the same column name whichever language column is read.
            daStaat = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim StaatCB As New System.Data.OleDb.OleDbCommandBuilder(daStaat)
            ' Insert, delete and update statements are taken from the builder, so countries can be
            ' added, removed and edited through ugrStaat.
            daStaat.InsertCommand = StaatCB.GetInsertCommand()
            daStaat.DeleteCommand = StaatCB.GetDeleteCommand()
            daStaat.UpdateCommand = StaatCB.GetUpdateCommand()


            daStaat.Fill(dsAdmin, "Def1Staat")
            ugrStaat.DataSource = dsAdmin.Tables("Def1Staat")
            ' Rows(0) would fail on an empty table, so the first row is made active only when at
            ' least one row was loaded. With an empty Def1Staat table the grid just has no active
            ' row.
            If ugrStaat.Rows.Count > 0 Then
                ugrStaat.ActiveRow = ugrStaat.Rows(0)
            End If
            ' uddStaat is bound to the very DataTable behind ugrStaat. Countries added or renamed
            ' in the grid appear in the dropdown at once, before anything is saved, and this
            ' binding must come after the Fill above.
            uddStaat.DataSource = dsAdmin.Tables("Def1Staat")
            ' The dropdown shows the language-dependent Staat text and stores IDStaat.
            uddStaat.DisplayMember = "Staat"
            uddStaat.ValueMember = "IDStaat"


            strsql = "SELECT IDBL, " & clsDB.strSprache & " AS Bundesland, WestOst, Kurz, ELBLKEY" _
                   & " FROM Def1Bundesland" _
                   & " ORDER BY IDBL"
            ' Federal states follow the country pattern. The state name is the language column
            ' aliased to Bundesland, with WestOst, Kurz and ELBLKEY read as plain columns.
            daBL = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BLCB As New System.Data.OleDb.OleDbCommandBuilder(daBL)
            daBL.InsertCommand = BLCB.GetInsertCommand()
            daBL.DeleteCommand = BLCB.GetDeleteCommand()
            daBL.UpdateCommand = BLCB.GetUpdateCommand()


            daBL.Fill(dsAdmin, "Def1Bundesland")
            ugrBL.DataSource = dsAdmin.Tables("Def1Bundesland")

            ' The same empty-table guard as for the countries: an active row is set only when
            ' Def1Bundesland returned rows.
            If ugrBL.Rows.Count > 0 Then
                ugrBL.ActiveRow = ugrBL.Rows(0)
            End If

            ' uddBL shares Def1Bundesland with ugrBL, so the state dropdown reflects unsaved grid
            ' edits. It displays Bundesland and stores IDBL.
            uddBL.DataSource = dsAdmin.Tables("Def1Bundesland")
            uddBL.DisplayMember = "Bundesland"
            uddBL.ValueMember = "IDBL"

            strsql = "SELECT IDStaat, IDBL, Forstamt, Forstbetrieb, Betriebsklasse, Revier," _
                   & " Distrikt, Abteilung, BehandEinheit, Unterflaeche, ForstamtAbk, ForstbetriebAbk," _
                   & " BetriebsklasseAbk, RevierAbk, DistriktAbk, AbteilungAbk, BehandEinheitAbk, UnterflaecheAbk, Intern, HeCode" _
                   & " FROM Def1LaenderSpez" _
                   & " ORDER BY  IDStaat, IDBL "
            ' The country-specific label table is sorted by country and then by state, which keeps
            ' all states of one country next to each other in the grid.
            daLandSpez = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim LandSpezCB As New System.Data.OleDb.OleDbCommandBuilder(daLandSpez)
            daLandSpez.InsertCommand = LandSpezCB.GetInsertCommand()
            daLandSpez.DeleteCommand = LandSpezCB.GetDeleteCommand()
            daLandSpez.UpdateCommand = LandSpezCB.GetUpdateCommand()

            ' The table is filled as Def1Laenderspez, and the grid binding on the next line uses
            ' that exact same name.
            daLandSpez.Fill(dsAdmin, "Def1Laenderspez")
            ugrLaenderSpez.DataSource = dsAdmin.Tables("Def1Laenderspez")

            If ugrLaenderSpez.Rows.Count > 0 Then
                ugrLaenderSpez.ActiveRow = ugrLaenderSpez.Rows(0)
            End If


            strsql = "SELECT IDMasch, Datum, MaschName, Mietsatz, FaellenAufarbeiten, Ruecken," _
                   & " Entrinden, Regie, Unternehmer, HerkunftID" _
                   & " FROM Def1Maschine" _
                   & " ORDER By IDMasch "
            ' Machines are ordered by IDMasch. The builder's statements cover every listed column,
            ' including Datum and HerkunftID.
            daMasch = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim MaschCB As New System.Data.OleDb.OleDbCommandBuilder(daMasch)
            daMasch.InsertCommand = MaschCB.GetInsertCommand()
            daMasch.DeleteCommand = MaschCB.GetDeleteCommand()
            daMasch.UpdateCommand = MaschCB.GetUpdateCommand()


            daMasch.Fill(dsAdmin, "Def1Maschine")
            ugrMasch.DataSource = dsAdmin.Tables("Def1Maschine")
            ' With no machines defined the grid is left without an active row. Otherwise the first
            ' machine becomes the current row.
            If ugrMasch.Rows.Count > 0 Then

                ugrMasch.ActiveRow = ugrMasch.Rows(0)
            End If


            '********LOHNARTEN
            '1.Stdlohn
            strsql = "SELECT IDStdLohn AS ID, StdLohn,  " & clsDB.strSprache & " AS Bezeichnung " _
                   & " FROM Def1LohnStunde" _
                   & " ORDER BY IDStdLohn"
            ' IDStdLohn is aliased to ID and the language column to Bezeichnung, so the grid's
            ' column keys stay fixed while the text column read from the database depends on
            ' clsDB.strSprache.
            daLohnStunde = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim LohnStundeCB As New System.Data.OleDb.OleDbCommandBuilder(daLohnStunde)
            daLohnStunde.InsertCommand = LohnStundeCB.GetInsertCommand()
            daLohnStunde.DeleteCommand = LohnStundeCB.GetDeleteCommand()
            daLohnStunde.UpdateCommand = LohnStundeCB.GetUpdateCommand()

            daLohnStunde.Fill(dsAdmin, "Def1LohnStunde")
            ugrLohnStunde.DataSource = dsAdmin.Tables("Def1LohnStunde")
            ' HeaderClickAction is set only inside this row check. When the hourly wage table is
            ' empty, header clicks keep the grid's default behaviour. With rows present, a header
            ' click selects the column.
            If ugrLohnStunde.Rows.Count > 0 Then

                ugrLohnStunde.ActiveRow = ugrLohnStunde.Rows(0)
                ugrLohnStunde.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            ' clsDB.strStandardSort is spliced in where an ORDER BY would go, and a further sort
            ' column follows after a comma. It therefore has to supply the ORDER BY keyword and
            ' its leading sort key itself, with IDEHLohn breaking ties.
            strsql = "SELECT IDEHLohn AS ID, " & clsDB.strSprache & " AS LohnEinheit, Standard " _
                   & " FROM DefM6EinheitLohn" _
                   & " " & clsDB.strStandardSort & ", IDEHLohn"
            daEinheitLohn = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            ' The wage unit list is filled only, so the builder attached here gets no commands
            ' taken from it in this handler.
            Dim EinheitLohnCB As New System.Data.OleDb.OleDbCommandBuilder(daEinheitLohn)
            daEinheitLohn.Fill(dsAdmin, "DefM6EinheitLohn")
            uddEinheitLohn.DataSource = dsAdmin.Tables("DefM6EinheitLohn")
            ' The dropdown shows the language-dependent LohnEinheit and stores the aliased ID,
            ' which is IDEHLohn in the database.
            uddEinheitLohn.DisplayMember = "LohnEinheit"
            uddEinheitLohn.ValueMember = "ID"

            '3. Tarif Lohnarten
            strsql = "SELECT IDEHLohn AS ID, EHLohnID, LWert,  " & clsDB.strSprache & " AS LohnTarif " _
                   & " FROM Def1LohnTarif" _
                   & " ORDER BY IDEHLohn"
            ' Wage tariffs alias IDEHLohn to ID, the same key name the wage unit dropdown stores,
            ' and read EHLohnID and LWert as plain columns.
            daLohnTarif = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim LohnTarifCB As New System.Data.OleDb.OleDbCommandBuilder(daLohnTarif)
            daLohnTarif.InsertCommand = LohnTarifCB.GetInsertCommand()
            daLohnTarif.DeleteCommand = LohnTarifCB.GetDeleteCommand()
            daLohnTarif.UpdateCommand = LohnTarifCB.GetUpdateCommand()

            daLohnTarif.Fill(dsAdmin, "Def1LohnTarif")
            ugrLohnTarif.DataSource = dsAdmin.Tables("Def1LohnTarif")
            ' The first-row activation and header-select setting again apply only when wage tariff
            ' rows exist.
            If ugrLohnTarif.Rows.Count > 0 Then

                ugrLohnTarif.ActiveRow = ugrLohnTarif.Rows(0)
                ugrLohnTarif.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            '4.Nebenkosten als Lohnarten
            strsql = "SELECT IDLnk AS ID, Lnk_pz,  " & clsDB.strSprache & " AS Bezeichnung " _
                   & " FROM Def1LohnNebenkosten" _
                   & " ORDER BY IDLnk"
            ' Wage ancillary costs keep their percentage in Lnk_pz next to the language-dependent
            ' Bezeichnung, sorted by IDLnk.
            daLohnNebenkosten = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim LohnNKCB As New System.Data.OleDb.OleDbCommandBuilder(daLohnNebenkosten)
            daLohnNebenkosten.InsertCommand = LohnNKCB.GetInsertCommand()
            daLohnNebenkosten.DeleteCommand = LohnNKCB.GetDeleteCommand()
            daLohnNebenkosten.UpdateCommand = LohnNKCB.GetUpdateCommand()

            daLohnNebenkosten.Fill(dsAdmin, "Def1LohnNebenkosten")
            ugrLohnNK.DataSource = dsAdmin.Tables("Def1LohnNebenkosten")
            If ugrLohnNK.Rows.Count > 0 Then

                ugrLohnNK.ActiveRow = ugrLohnNK.Rows(0)
                ugrLohnNK.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            '5. Seillinien
            strsql = "SELECT IDTarifSL AS ID, " & clsDB.strSprache & " AS Bezeichnung " _
                   & " FROM Def1TarifSeillinie" _
                   & " ORDER BY IDTarifSL"
            ' The cable line tariffs carry only an ID and a language-dependent name. Insert and
            ' delete statements are still generated so rows can be added or removed.
            daTarifSeillinie = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim TarifSLCB As New System.Data.OleDb.OleDbCommandBuilder(daTarifSeillinie)
            daTarifSeillinie.InsertCommand = TarifSLCB.GetInsertCommand()
            daTarifSeillinie.DeleteCommand = TarifSLCB.GetDeleteCommand()
            daTarifSeillinie.UpdateCommand = TarifSLCB.GetUpdateCommand()

            daTarifSeillinie.Fill(dsAdmin, "Def1TarifSeillinie")
            ugrTarifSeillinie.DataSource = dsAdmin.Tables("Def1TarifSeillinie")
            If ugrTarifSeillinie.Rows.Count > 0 Then

                ugrTarifSeillinie.ActiveRow = ugrTarifSeillinie.Rows(0)
                ugrTarifSeillinie.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            'Einheitenumrechnung

            strsql = "SELECT IDEHMeng, IDzuEHMeng, IDBaGr, IDBaGew, Faktor, " & clsDB.strSprache & " AS Bezeichnung" _
                   & " FROM Def1UmrechnungEinheit" _
                   & " ORDER BY IDEHMeng, IDzuEHMeng, IDBaGr, IDBaGew"
            ' The four-column sort groups conversions by source unit, then by target unit, species
            ' group and weight basis, so every conversion out of one unit sits together in the
            ' grid.
            daUmrechn = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim UmrechnCB As New System.Data.OleDb.OleDbCommandBuilder(daUmrechn)
            daUmrechn.InsertCommand = UmrechnCB.GetInsertCommand()
            daUmrechn.DeleteCommand = UmrechnCB.GetDeleteCommand()
            daUmrechn.UpdateCommand = UmrechnCB.GetUpdateCommand()

            ' The DataSet table name, Def1Umrechn, differs from the database table
            ' Def1UmrechnungEinheit. Bindings refer to the shorter name.
            daUmrechn.Fill(dsAdmin, "Def1Umrechn")
            ugrUmrechn.DataSource = dsAdmin.Tables("Def1Umrechn")
            If ugrUmrechn.Rows.Count > 0 Then
                ugrUmrechn.ActiveRow = ugrUmrechn.Rows(0)
                ugrUmrechn.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            '7. Durchmesserklassen
            strsql = "SELECT IDHKSKl AS ID, HKSKlName AS [HKS-Klasse], DmmRinde, VonDm_cm, BisDm_cm, ELDATSTKL " _
                   & " FROM Def1KlasseHKS" _
                   & " ORDER BY IDHKSKl"
            ' The bracketed alias [HKS-Klasse] is required because of the hyphen. That same text
            ' is the DisplayMember of uddHKSKlasse below, so renaming one without the other breaks
            ' the dropdown's displayed column.
            daHKS = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim HKSCB As New System.Data.OleDb.OleDbCommandBuilder(daHKS)
            daHKS.InsertCommand = HKSCB.GetInsertCommand()
            daHKS.DeleteCommand = HKSCB.GetDeleteCommand()
            daHKS.UpdateCommand = HKSCB.GetUpdateCommand()

            daHKS.Fill(dsAdmin, "Def1HKS")
            ugrHKS.DataSource = dsAdmin.Tables("Def1HKS")
            ' The diameter class grid is prepared like the others: the first row becomes active
            ' only if the table has rows.
            If ugrHKS.Rows.Count > 0 Then
                ugrHKS.ActiveRow = ugrHKS.Rows(0)
                ugrHKS.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If
            ' The HKS class dropdown reuses the grid's Def1HKS table, shows the class name and
            ' stores the aliased ID, so unsaved class edits show up in it immediately.
            uddHKSKlasse.DataSource = dsAdmin.Tables("Def1HKS")
            uddHKSKlasse.DisplayMember = "HKS-Klasse"
            uddHKSKlasse.ValueMember = "ID"

            '4. Def1Guete
            strsql = "SELECT IDGuete AS ID, Guete, IDHKSSO, BHDmin_cmmR, IDGQual, Standard, " & clsDB.strSprache & " AS Bemerkung, ELDATG" _
                   & " FROM Def1Gueteklassen" _
                   & " ORDER BY IDGuete"
            ' IDGuete is aliased to ID, and the language column appears as Bemerkung next to the
            ' plain grade columns.
            daGuete = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim GueteCB As New System.Data.OleDb.OleDbCommandBuilder(daGuete)
            daGuete.InsertCommand = GueteCB.GetInsertCommand()
            daGuete.DeleteCommand = GueteCB.GetDeleteCommand()
            daGuete.UpdateCommand = GueteCB.GetUpdateCommand()

            daGuete.Fill(dsAdmin, "Def1Guete")
            ugrGuete.DataSource = dsAdmin.Tables("Def1Guete")
            If ugrGuete.Rows.Count > 0 Then
                ugrGuete.ActiveRow = ugrGuete.Rows(0)
                ugrGuete.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If
            ' uddGuete gets the same DataTable as ugrGuete, but this handler sets no display or
            ' value column for it.
            uddGuete.DataSource = dsAdmin.Tables("Def1Guete")


            'Combofeld HKSSorte -> DefM4HKSSorte
            strsql = "SELECT " & clsDB.strSprache & " AS HKSSorte, Standard, IDHKSSO, ZugBezGRID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm, ELDATSorte " _
                   & " FROM DefM4HKSSorte" _
                   & " " & clsDB.strStandardSort & ", IDHKSSO"
            ' The HKS-Sorte lookup is sorted by the standard sort from clsDB plus IDHKSSO. Its
            ' display and value columns are assigned further down, after the unit dropdowns.
            daHKSSorte = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim HKSSorteCB As New System.Data.OleDb.OleDbCommandBuilder(daHKSSorte)
            daHKSSorte.Fill(dsAdmin, "DefHKSSorte")
            uddHKSSorte.DataSource = dsAdmin.Tables("DefHKSSorte")

            ' Here clsDB.strStandardSort forms the whole tail of the statement, with no extra
            ' tie-breaking column after it.
            strsql = "SELECT IDGQual, " & clsDB.strSprache & " AS Folge, Standard FROM DefM3GueteQual " & clsDB.strStandardSort & ""
            daGQual = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim GQualCB As New System.Data.OleDb.OleDbCommandBuilder(daGQual)
            daGQual.Fill(dsAdmin, "DefM3GueteQual")
            uddGQual.DataSource = dsAdmin.Tables("DefM3GueteQual")


            '8. Table der Messzahlen deren positiven Verhältnis
            'entspricht der Spezifischen Holzdichte als Bezugswert in der überschließenden Rinde
            'ist über Hlfkt_Liste.vb INSTALLIEREN von frmhauptmenue anzustossen
            strsql = "SELECT IDBaMZ AS Baumart, HKSKlID AS [HKS-Klasse], Messzahl" _
                   & " FROM Def1Messzahl" _
                   & " ORDER BY IDBaMZ, HKSKlID"
            ' Aliasing IDBaMZ as Baumart and HKSKlID as [HKS-Klasse] renames only the DataTable
            ' columns, so the grid's columns show species and class labels instead of the raw key
            ' names.
            daMess = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim MessCB As New System.Data.OleDb.OleDbCommandBuilder(daMess)
            daMess.InsertCommand = MessCB.GetInsertCommand()
            daMess.DeleteCommand = MessCB.GetDeleteCommand()
            daMess.UpdateCommand = MessCB.GetUpdateCommand()

            daMess.Fill(dsAdmin, "Def1Mess")
            ugrMess.DataSource = dsAdmin.Tables("Def1Mess")
            ' Activation and header behaviour for the measure number grid follow the same rule:
            ' they are set only when Def1Mess returned at least one row.
            If ugrMess.Rows.Count > 0 Then
                ugrMess.ActiveRow = ugrMess.Rows(0)

                ugrMess.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If
            '9. Combofeld der Messzahlbaumarten
            strsql = "SELECT IDBaMZ as IDBa, " & clsDB.strSprache & " AS Baumart" _
                   & " FROM DefBaMesszahl" _
                   & " ORDER BY IDBaMZ"
            ' The species list for measure numbers aliases IDBaMZ as IDBa and is filled as a
            ' read-only dropdown source, DefBaMess.
            daBaMess = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BaMessCB As New System.Data.OleDb.OleDbCommandBuilder(daBaMess)

            daBaMess.Fill(dsAdmin, "DefBaMess")
            uddMess.DataSource = dsAdmin.Tables("DefBaMess")

            'Teilarbeiten
            strsql = "SELECT IDTA AS ID, " & clsDB.strSprache & " AS Teilarbeit, Motormanuell, IROM" _
                   & " FROM Def1Teilarbeit" _
                   & " ORDER BY IDTA"
            ' Partial work steps carry the language-dependent name as Teilarbeit plus the
            ' Motormanuell and IROM columns, keyed by the aliased ID.
            daTeilarbeit = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim TeilarbeitCB As New System.Data.OleDb.OleDbCommandBuilder(daTeilarbeit)
            daTeilarbeit.InsertCommand = TeilarbeitCB.GetInsertCommand()
            daTeilarbeit.DeleteCommand = TeilarbeitCB.GetDeleteCommand()
            daTeilarbeit.UpdateCommand = TeilarbeitCB.GetUpdateCommand()

            daTeilarbeit.Fill(dsAdmin, "Def1Teilarbeit")
            ugrTeilarbeit.DataSource = dsAdmin.Tables("Def1Teilarbeit")
            If ugrTeilarbeit.Rows.Count > 0 Then
                ugrTeilarbeit.ActiveRow = ugrTeilarbeit.Rows(0)
                ugrTeilarbeit.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            '10.Zuschlag/Abschlag
            strsql = "SELECT IDZuAb AS ID, " & clsDB.strSprache & " AS Abschlagsbezeichnung, EHAbschlagID AS Einheit, GueteID FROM Def1ZuAbschlagEH" _
                   & " ORDER BY IDZuAb"
            ' Surcharges and discounts alias EHAbschlagID to Einheit, so the grid column for the
            ' unit key is named Einheit.
            daAbschlag = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim AbschlagCB As New System.Data.OleDb.OleDbCommandBuilder(daAbschlag)
            daAbschlag.InsertCommand = AbschlagCB.GetInsertCommand()
            daAbschlag.DeleteCommand = AbschlagCB.GetDeleteCommand()
            daAbschlag.UpdateCommand = AbschlagCB.GetUpdateCommand()


            ' The table is kept in dsAdmin as Def1Abschlag and bound to ugrAbschlag on the next
            ' line.
            daAbschlag.Fill(dsAdmin, "Def1Abschlag")
            ugrAbschlag.DataSource = dsAdmin.Tables("Def1Abschlag")
            If ugrAbschlag.Rows.Count > 0 Then
                ugrAbschlag.ActiveRow = ugrAbschlag.Rows(0)

                ugrAbschlag.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If


            '11.Benutzer
            strsql = "SELECT UID AS Loginname, UName AS Beschreibung, UGruppe AS [gehört zur Gruppe], UKennW AS Passwort, UDatum AS [gilt ab], UVerfall AS [gilt bis], UStatus, ULogin" _
                   & " FROM Def1User" _
                   & " ORDER BY UID "
            ' Every user column gets a German display alias. Aliases containing spaces or
            ' brackets-worthy text, such as [gehört zur Gruppe] and [gilt ab], must stay bracketed
            ' in the SQL.
            daBenutz = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BenutzCB As New System.Data.OleDb.OleDbCommandBuilder(daBenutz)
            daBenutz.InsertCommand = BenutzCB.GetInsertCommand()
            daBenutz.DeleteCommand = BenutzCB.GetDeleteCommand()
            daBenutz.UpdateCommand = BenutzCB.GetUpdateCommand()

            daBenutz.Fill(dsAdmin, "Def1Benutz")
            ugrBenutz.DataSource = dsAdmin.Tables("Def1Benutz")



            ' As for the other editable grids, the first user row is activated and header clicks
            ' select columns only when users exist.
            If ugrBenutz.Rows.Count > 0 Then
                ugrBenutz.ActiveRow = ugrBenutz.Rows(0)
                ugrBenutz.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            '12. Spaltendefinition zur GruppenNr

            strsql = "SELECT UGNam AS Gruppe, UGBez AS Beschreibung, UGPrio AS Priorität" _
                   & " FROM DefUGRP" _
                   & " ORDER BY UGPrio"
            ' Groups are ordered by UGPrio, so the group dropdown lists them by priority rather
            ' than by name or key.
            daUGRP = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim UGRPCB As New System.Data.OleDb.OleDbCommandBuilder(daUGRP)
            daUGRP.Fill(dsAdmin, "DefUGRP")
            uddUGRP.DataSource = dsAdmin.Tables("DefUGRP")

            '13.
            strsql = "SELECT IDBa, " & clsDB.strSprache & " AS Baumart, NbLb, Krone, BDAT, ELDATBA, " _
                  & "Hoehenkurve, BHDKurve, Messzahl, EST1, EST2, Gewicht, mRdmBHD, EHolz, Formigkeit, Schaftform, " _
                  & "AufarbeitungZopf, NVDerbholz, Astdurchmesser, Hoehenstufe, Rinde, WassergehaltLutro_PZ, WassergehaltFrisch_PZ " _
                  & "FROM Def1BaZuordnung " _
                  & "ORDER BY IDBa "
            ' The species assignment table is the widest editable table here. The language column
            ' chosen by clsDB.strSprache appears as Baumart, followed by the structure and
            ' moisture columns read as they are.
            daBazu = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BazuCB As New System.Data.OleDb.OleDbCommandBuilder(daBazu)
            daBazu.InsertCommand = BazuCB.GetInsertCommand()
            daBazu.DeleteCommand = BazuCB.GetDeleteCommand()
            daBazu.UpdateCommand = BazuCB.GetUpdateCommand()

            ' The assignment rows go into Def1Bazu, which ugrBaumzu is bound to next.
            daBazu.Fill(dsAdmin, "Def1Bazu")
            ugrBaumzu.DataSource = dsAdmin.Tables("Def1Bazu")
            If ugrBaumzu.Rows.Count > 0 Then
                ugrBaumzu.ActiveRow = ugrBaumzu.Rows(0)
                ugrBaumzu.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If


            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDBaGr--> DefBaGruppe
            strsql = "SELECT IDBaGr, " & clsDB.strSprache & " AS Baumart FROM DefBaGruppe " _
                   & "ORDER BY IDBaGr"
            ' BaGRCB is a local OleDbDataAdapter despite its name, and BaGRCB2 a local builder.
            ' Both are replaced for every species-structure lookup below, and only the filled
            ' tables remain in dsAdmin once Load returns.
            Dim BaGRCB As New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BaGRCB2 As New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            ' Each lookup lands in its own DataTable in dsAdmin. Reusing the adapter variable does
            ' not disturb tables that were already filled.
            BaGRCB.Fill(dsAdmin, "DefBaGRP")
            uddBaGrNbLb.DataSource = dsAdmin.Tables("DefBaGRP")

            'Dropdown: Baumartenliste je Bodendauerbeobachtungsflächen aus  DefBastruktur.IDBDat--> DefBaBdat
            strsql = "SELECT IDBaBD, " & clsDB.strSprache & " AS Baumart FROM DefBaBdat ORDER BY IDBaBD"
            ' The soil observation species list is read in IDBaBD order into DefBaBdat.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaBdat")
            uddBDAT.DataSource = dsAdmin.Tables("DefBaBdat")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDHoehenkurve--> DefBaHoehenkurven
            strsql = "SELECT IDBaHK, " & clsDB.strSprache & " AS Baumart FROM DefBaHoehenkurven " _
                   & "ORDER BY IDBaHK"
            ' Height curves are loaded by IDBaHK into DefBaHK for uddHoehenkurve.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaHK")
            uddHoehenkurve.DataSource = dsAdmin.Tables("DefBaHK")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDHoehenstufe --> DefBaHoehenstufe
            strsql = "SELECT IDBaHoehenstufe as IDBaHSt, " & clsDB.strSprache & " AS Baumart FROM DefBaHoehenstufe ORDER BY IDBaHoehenstufe"
            ' IDBaHoehenstufe is aliased to IDBaHSt, so the dropdown table exposes the shorter key
            ' name.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaHSt")
            uddHoehenstufe.DataSource = dsAdmin.Tables("DefBaHSt")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDAufarbeitungszopf--> DefBaAufarbeitungszopf
            strsql = "SELECT IDBaAuf , " & clsDB.strSprache & " AS Baumart FROM DefBaAufarbeitungszopf" _
                   & " ORDER BY IDBaAuf"
            ' Processing top classes fill DefBaAufarb, ordered by IDBaAuf.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaAufarb")
            uddAufarbeitungszopf.DataSource = dsAdmin.Tables("DefBaAufarb")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDEST1--> DefBaEST1
            strsql = "SELECT IDBaEST, " & clsDB.strSprache & " AS Baumart FROM DefBaEST1 ORDER BY IDBaEST"
            ' EST1 and EST2 are separate tables that share the key name IDBaEST but fill two
            ' different DataTables and dropdowns.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaEST1")
            uddEST1.DataSource = dsAdmin.Tables("DefBaEST1")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDEST2--> DefBaEST2
            strsql = "SELECT IDBaEST, " & clsDB.strSprache & " AS Baumart FROM DefBaEST2 ORDER BY IDBaEST"
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaEST2")
            uddEST2.DataSource = dsAdmin.Tables("DefBaEST2")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDFormigkeit--> DefBaFormigkeit
            strsql = "SELECT IDBaForm, " & clsDB.strSprache & " AS Baumart FROM DefBaFormigkeit ORDER BY IDBaForm"
            ' Form factor classes fill DefBaFormi in IDBaForm order.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaFormi")
            uddFormigkeit.DataSource = dsAdmin.Tables("DefBaFormi")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDSchaftform--> DefBaSchaftform
            strsql = "SELECT IDBaSF, " & clsDB.strSprache & " AS Baumart FROM DefBaSchaftform" _
                   & " ORDER BY IDBaSF"
            ' Stem form classes fill DefBaSchaft in IDBaSF order.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaSchaft")
            uddSchaftform.DataSource = dsAdmin.Tables("DefBaSchaft")


            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDEHolz--> DefBaEnergieHolz
            strsql = "SELECT IDBaEH, " & clsDB.strSprache & " AS Baumart FROM DefBaEnergieHolz" _
                   & " ORDER BY IDBaEH"
            ' Energy wood classes fill DefBaEnergie in IDBaEH order.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaEnergie")
            uddEholz.DataSource = dsAdmin.Tables("DefBaEnergie")

            'Dropdown: Baumartengruppen/klasse --> DefBaNVDerbholz
            strsql = "SELECT IDBaNVD, " & clsDB.strSprache & " AS Baumart FROM DefBaNVDerbholz ORDER BY IDBaNVD"
            ' Non-merchantable wood classes fill DefBaNVDerb in IDBaNVD order.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaNVDerb")
            uddNvDerbholz.DataSource = dsAdmin.Tables("DefBaNVDerb")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDBHDKurve--> DefBaBHDKurve
            strsql = "SELECT IDBHDKurve, " & clsDB.strSprache & " AS Baumart FROM DefBaBHDKurve ORDER BY IDBHDKurve"
            ' DBH curve classes keep their key name IDBHDKurve unaliased in DefBaBHDKurve.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaBHDKurve")
            uddBHDKurve.DataSource = dsAdmin.Tables("DefBaBHDKurve")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDmRDmBHD--> DefBamRDmBHD
            strsql = "SELECT IDmRDmBHD, " & clsDB.strSprache & " AS Baumart FROM DefBamRDmBHD ORDER BY IDmRDmBHD"
            ' The table, its key column and its DataTable all share the name mRDmBHD, read in key
            ' order.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBamRDmBHD")
            uddmRdmBHD.DataSource = dsAdmin.Tables("DefBamRDmBHD")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDAstdurchmesser--> DefBaAstdurchmesser
            strsql = "SELECT IDBaAst, " & clsDB.strSprache & " AS Baumart FROM DefBaAstdurchmesser ORDER BY IDBaAst"
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaAst")
            uddAstDurchmesser.DataSource = dsAdmin.Tables("DefBaAst")

            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDGewichtBasis--> DefBaGewicht
            strsql = "SELECT IDBaGr, IDBaGew, " & clsDB.strSprache & " AS Baumart FROM DefBaGewicht" _
                   & " ORDER BY IDBaGr, IDBaGew "
            ' The weight basis list has a two-part key. Sorting by IDBaGr and then IDBaGew groups
            ' every weight basis under its species group, the same pair of columns the unit
            ' conversion table uses.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaGew")
            uddGewicht.DataSource = dsAdmin.Tables("DefBaGew")


            'Dropdown: Baumartengruppen/klasse aus  DefBastruktur.IDRinde--> DefBaRinde
            strsql = "SELECT IDBaRD, " & clsDB.strSprache & " AS Baumart FROM DefBaRinde ORDER BY IDBaRD "
            ' Bark classes fill DefBaRd in IDBaRD order.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefBaRd")
            uddRinde.DataSource = dsAdmin.Tables("DefBaRd")

            'Dropdown: Einheit Masse/Volumen
            strsql = "SELECT IDEHMeng, " & clsDB.strSprache & " AS Einheit, Standard FROM DefM4EinheitMenge ORDER BY Standard, IDEHMeng"
            ' Mass and volume units sort by the Standard column first and by IDEHMeng only to
            ' break ties.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefEHM")
            uddEHMenge.DataSource = dsAdmin.Tables("DefEHM")

            'Dropdown Einheiten in Auto_Kallkulation
            strsql = "SELECT IDEHAbschlag, " & clsDB.strSprache & " AS Einheit FROM DefM5EinheitAbschlag ORDER BY IDEHAbschlag"
            ' Discount units fill DefEHA in IDEHAbschlag order as the source of uddEHAbschlag.
            BaGRCB = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            BaGRCB2 = New System.Data.OleDb.OleDbCommandBuilder(BaGRCB)
            BaGRCB.Fill(dsAdmin, "DefEHA")
            uddEHAbschlag.DataSource = dsAdmin.Tables("DefEHA")

            'Mehrwertsteuersätze
            strsql = "SELECT IDMWST, Prozentsatz, Standard FROM Def1MWSTSatz" _
                   & " ORDER BY IDMWST"
            ' The VAT table feeds both this grid and the uddMwST dropdown further down, which
            ' reuses the same DataTable.
            daMWSTSatz = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim MWSTSatzCB As New System.Data.OleDb.OleDbCommandBuilder(daMWSTSatz)
            daMWSTSatz.InsertCommand = MWSTSatzCB.GetInsertCommand()
            daMWSTSatz.DeleteCommand = MWSTSatzCB.GetDeleteCommand()
            daMWSTSatz.UpdateCommand = MWSTSatzCB.GetUpdateCommand()

            daMWSTSatz.Fill(dsAdmin, "Def1MWSTSatz")
            ugrMWSTSatz.DataSource = dsAdmin.Tables("Def1MWSTSatz")
            ' With at least one VAT rate, the first rate becomes the active row and header clicks
            ' select columns.
            If ugrMWSTSatz.Rows.Count > 0 Then
                ugrMWSTSatz.ActiveRow = ugrMWSTSatz.Rows(0)
                ugrMWSTSatz.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            'Zahlungsbedingungen
            strsql = "SELECT IDZahl AS ID, " & clsDB.strSprache & " AS Zahlungsbedingung, Standard FROM Def1Zahlbed" _
                   & " ORDER BY IDZahl"
            ' Payment terms alias IDZahl to ID and read the language column as Zahlungsbedingung,
            ' next to the Standard column.
            daZahlbed = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim ZahlbedCB As New System.Data.OleDb.OleDbCommandBuilder(daZahlbed)
            daZahlbed.InsertCommand = ZahlbedCB.GetInsertCommand()
            daZahlbed.DeleteCommand = ZahlbedCB.GetDeleteCommand()
            daZahlbed.UpdateCommand = ZahlbedCB.GetUpdateCommand()

            daZahlbed.Fill(dsAdmin, "Def1Zahlbed")
            ugrZahlbed.DataSource = dsAdmin.Tables("Def1Zahlbed")

            If ugrZahlbed.Rows.Count > 0 Then
                ugrZahlbed.ActiveRow = ugrZahlbed.Rows(0)
                ugrZahlbed.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            'BaumKollektiv
            strsql = "SELECT IDKollektiv As ID, " & clsDB.strSprache & " AS  Kollektivart, Standard,  ZBaumKoll FROM Def1BaKollektiv" _
                   & " ORDER BY IDKollektiv"
            ' Tree collectives alias IDKollektiv to ID, with the language column shown as
            ' Kollektivart plus the Standard and ZBaumKoll columns.
            daBaKoll = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            Dim BaKollCB As New System.Data.OleDb.OleDbCommandBuilder(daBaKoll)
            daBaKoll.InsertCommand = BaKollCB.GetInsertCommand()
            daBaKoll.DeleteCommand = BaKollCB.GetDeleteCommand()
            daBaKoll.UpdateCommand = BaKollCB.GetUpdateCommand()

            daBaKoll.Fill(dsAdmin, "Def1BaKoll")
            ugrKoll.DataSource = dsAdmin.Tables("Def1BaKoll")

            If ugrKoll.Rows.Count > 0 Then
                ugrKoll.ActiveRow = ugrKoll.Rows(0)
                ugrKoll.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
            End If

            'Einheiten Stueck
            strsql = "SELECT IDEHStueck AS ID, " & clsDB.strSprache & " AS Einheit, Standard" _
                   & " FROM DefM6EinheitStueck" _
                   & " " & clsDB.strStandardSort
            ' This unit list gets no command builder at all and is ordered only by the clause
            ' supplied by clsDB.strStandardSort.
            daDefM6EinheitStueck = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDefM6EinheitStueck.Fill(dsAdmin, "DefM6EinheitStueck")
            uddEinheitStueck.DataSource = dsAdmin.Tables("DefM6EinheitStueck")
            ' The piece unit dropdown shows the language-dependent Einheit and stores the aliased
            ' ID.
            uddEinheitStueck.DisplayMember = "Einheit"
            uddEinheitStueck.ValueMember = "ID"

            'MWSt. (Dropdown)
            uddMwST.DataSource = dsAdmin.Tables("Def1MWSTSatz")
            ' The dropdown shows the percentage itself and stores IDMWST. Because it shares
            ' Def1MWSTSatz with ugrMWSTSatz, it relies on that table having been filled earlier in
            ' this handler.
            uddMwST.DisplayMember = "Prozentsatz"
            uddMwST.ValueMember = "IDMWST"

            'Einheiten Bezug
            strsql = "SELECT IDEHBezug AS ID, " & clsDB.strSprache & " AS EinheitBezug, Standard" _
                   & " FROM DefM6EinheitBezug" _
                   & " " & clsDB.strStandardSort
            ' Reference units follow the same read-only pattern as the piece units, sorted only by
            ' the standard sort clause.
            daEinheitBezug = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daEinheitBezug.Fill(dsAdmin, "DefM6EinheitBezug")
            uddEinheitBezug.DataSource = dsAdmin.Tables("DefM6EinheitBezug")
            uddEinheitBezug.DisplayMember = "EinheitBezug"
            uddEinheitBezug.ValueMember = "ID"

            'HKS-Sorte
            uddHKSSorte.DisplayMember = "HKSSorte"
            ' These two members complete the HKS-Sorte dropdown whose DataSource was set when
            ' DefHKSSorte was filled: it shows HKSSorte and stores IDHKSSO.
            uddHKSSorte.ValueMember = "IDHKSSO"


            'Sortiment als Dropdown in frmAdmin (Informationen zu Tarifen)
            strsql = "SELECT IDSortiment AS ID, " & clsDB.strSprache & " AS Sortiment" _
                   & " FROM DefM6SortimentTarif" _
                   & " ORDER BY IDSortiment"
            ' Assortments are a plain lookup without a builder, displayed by the
            ' language-dependent Sortiment and stored by the aliased ID.
            daSortiment = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daSortiment.Fill(dsAdmin, "DefM6SortimentTarif")
            uddSortiment.DataSource = dsAdmin.Tables("DefM6SortimentTarif")
            uddSortiment.DisplayMember = "Sortiment"
            uddSortiment.ValueMember = "ID"


            'Def1 Tarif Stueck
            strsql = "SELECT IDTarifNr, Datum, TarifName, EinheitBezugID, EinheitStueckID, MwSt, MwSt_pz, Bemerkung, HerkunftID" _
                   & " FROM Def1TarifStueck" _
                   & " ORDER BY IDTarifNr"
            ' The piece-rate tariff tables form a header and detail pair that is joined further
            ' down through IDTarifNr.
            daDef1TarifStueck = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            ' AddWithKey makes Fill also load the table's primary key, so the DataTable knows
            ' which column identifies a header row before the relation to the detail rows is
            ' created.
            daDef1TarifStueck.MissingSchemaAction = MissingSchemaAction.AddWithKey

            ' Unlike the local builders above, this builder is kept in a form-level field,
            ' dcbDef1TarifStueck.
            dcbDef1TarifStueck = New OleDb.OleDbCommandBuilder(daDef1TarifStueck)
            daDef1TarifStueck.InsertCommand = dcbDef1TarifStueck.GetInsertCommand()
            daDef1TarifStueck.DeleteCommand = dcbDef1TarifStueck.GetDeleteCommand()
            daDef1TarifStueck.UpdateCommand = dcbDef1TarifStueck.GetUpdateCommand()

            ' The three generated commands are tied explicitly to DbConnection1, the same open
            ' connection used for every Fill.
            daDef1TarifStueck.InsertCommand.Connection = DbConnection1
            daDef1TarifStueck.DeleteCommand.Connection = DbConnection1
            daDef1TarifStueck.UpdateCommand.Connection = DbConnection1

            ' Header rows must be in dsAdmin before the detail table and the relation are set up.
            daDef1TarifStueck.Fill(dsAdmin, "Def1TarifStueck")
            'Def1 TarifStueckWert
            strsql = "SELECT Def1TarifStueckWert.IDTarifNr, Def1TarifStueckWert.BezugVon, Def1TarifStueckWert.BezugBis, Def1TarifStueckWert.HKSSorteID, Def1TarifStueckWert.HKSKlasseID, Def1TarifStueckWert.SortimentID, Def1TarifStueckWert.LohnKosten, Def1TarifStueckWert.Sachkosten, Def1TarifStueckWert.HerkunftID" _
                   & " FROM Def1TarifStueckWert" _
                   & " ORDER BY IDTarifNr, BezugVon, BezugBis, HKSSorteID, HKSKlasseID "
            daDef1TarifStueckWert = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            dcbDef1TarifStueckWert = New OleDb.OleDbCommandBuilder(daDef1TarifStueckWert)

            ' The detail table also loads with its key, so its own primary key is present in the
            ' DataTable alongside the foreign IDTarifNr column.
            daDef1TarifStueckWert.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbDef1TarifStueckWert = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifStueckWert)
            daDef1TarifStueckWert.InsertCommand = dcbDef1TarifStueckWert.GetInsertCommand()
            daDef1TarifStueckWert.DeleteCommand = dcbDef1TarifStueckWert.GetDeleteCommand()
            daDef1TarifStueckWert.UpdateCommand = dcbDef1TarifStueckWert.GetUpdateCommand()
            daDef1TarifStueckWert.InsertCommand.Connection = DbConnection1
            daDef1TarifStueckWert.DeleteCommand.Connection = DbConnection1
            daDef1TarifStueckWert.UpdateCommand.Connection = DbConnection1
            ' The detail rows are sorted by tariff, range bounds and the two class keys, so each
            ' tariff's values are listed from the lowest BezugVon upward.
            daDef1TarifStueckWert.Fill(dsAdmin, "Def1TarifStueckWert")

            ' parentCol and childCol are one-element column arrays. Slot 0 pairs the header's
            ' IDTarifNr with the detail's IDTarifNr, and the same arrays are reused for the time
            ' tariff relation below.
            parentCol(0) = (dsAdmin.Tables("Def1TarifStueck").Columns("IDTarifNr"))
            childCol(0) = dsAdmin.Tables("Def1TarifStueckWert").Columns("IDTarifNr")

            'Create the DataRelation object
            myDataRelation = New System.Data.DataRelation("TarifStueckStueckWert", parentCol, childCol)
            ' Adding the relation also creates a unique constraint on the parent column and a
            ' foreign-key constraint on the child column. Add throws if any detail row names an
            ' IDTarifNr without a header row, and the name TarifStueckStueckWert may exist only
            ' once in dsAdmin.
            dsAdmin.Relations.Add(myDataRelation)
            'define the binding source and the datasource of the UltraGrid
            'UltraGrid ugrStk (in frmadmin) 
            ugrStk.SetDataBinding(dsAdmin, "Def1TarifStueck")

            'Einheiten bezogen auf Zeit
            strsql = "SELECT IDEHZeitPK, Leistung, " & clsDB.strSprache & " AS Einheit, IDMotormanuell FROM DefM6EinheitZeit ORDER BY IDMotormanuell, IDEHZeitPK "
            ' Time units are sorted by IDMotormanuell first, so the dropdown lists all units with
            ' the same IDMotormanuell value together.
            daDefM6EinheitZeit = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDefM6EinheitZeit.Fill(dsAdmin, "DefM6EinheitZeit")
            uddEinheitZeit.DataSource = dsAdmin.Tables("DefM6EinheitZeit")
            ' The time unit dropdown stores IDEHZeitPK and shows the language-dependent Einheit.
            uddEinheitZeit.ValueMember = "IDEHZeitPK"
            uddEinheitZeit.DisplayMember = "Einheit"

            'Def1 Tarif Zeit
            strsql = "SELECT Def1TarifZeit.IDTarifNr, Def1TarifZeit.Datum, Def1TarifZeit.TarifName, Def1TarifZeit.MotormanuellID, Def1TarifZeit.EinheitBezugID, Def1TarifZeit.EinheitZeitID, Def1TarifZeit.Bemerkung, Def1TarifZeit.HerkunftID" _
                    & " FROM Def1TarifZeit" _
                    & " ORDER BY Def1TarifZeit.IDTarifNr"
            ' The time tariff headers follow the same AddWithKey, builder and connection pattern
            ' as the piece-rate headers.
            daDef1TarifZeit = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifZeit.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbDef1TarifZeit = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifZeit)
            daDef1TarifZeit.InsertCommand = dcbDef1TarifZeit.GetInsertCommand()
            daDef1TarifZeit.DeleteCommand = dcbDef1TarifZeit.GetDeleteCommand()
            daDef1TarifZeit.UpdateCommand = dcbDef1TarifZeit.GetUpdateCommand()
            daDef1TarifZeit.InsertCommand.Connection = DbConnection1
            daDef1TarifZeit.DeleteCommand.Connection = DbConnection1
            daDef1TarifZeit.UpdateCommand.Connection = DbConnection1
            ' The time tariff headers must be in dsAdmin before the detail table is linked to
            ' them.
            daDef1TarifZeit.Fill(dsAdmin, "Def1TarifZeit")

            strsql = "SELECT Def1TarifZeitWert.IDTarifNr, Def1TarifZeitWert.BezugVon, Def1TarifZeitWert.BezugBis, " _
                   & "Def1TarifZeitWert.HKSSorteID, Def1TarifZeitWert.HKSKlasseID, Def1TarifZeitWert.SortimentID, " _
                   & " Def1TarifZeitWert.WertLeistungMaschine, Def1TarifZeitWert.WertArbeiter, Def1TarifZeitWert.WertMSaege, Def1TarifZeitWert.HerkunftID" _
                   & " FROM Def1TarifZeitWert" _
                   & " ORDER BY IDTarifNr, BezugVon, BezugBis, HKSSorteID, HKSKlasseID "
            ' The time value rows repeat the piece-rate detail layout, but with machine, worker
            ' and chainsaw values in place of wage and material costs.
            daDef1TarifZeitWert = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifZeitWert.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbDef1TarifZeitWert = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifZeitWert)
            daDef1TarifZeitWert.InsertCommand = dcbDef1TarifZeitWert.GetInsertCommand()
            daDef1TarifZeitWert.DeleteCommand = dcbDef1TarifZeitWert.GetDeleteCommand()
            daDef1TarifZeitWert.UpdateCommand = dcbDef1TarifZeitWert.GetUpdateCommand()
            daDef1TarifZeitWert.InsertCommand.Connection = DbConnection1
            daDef1TarifZeitWert.DeleteCommand.Connection = DbConnection1
            daDef1TarifZeitWert.UpdateCommand.Connection = DbConnection1
            ' The table is filled under the name Def1TarifZeitwert. DataSet table lookups ignore
            ' case when no two tables differ only in case, so the Def1TarifZeitWert lookup below
            ' finds this same table.
            daDef1TarifZeitWert.Fill(dsAdmin, "Def1TarifZeitwert")

            ' Slot 0 of the shared arrays is overwritten with the time tables' IDTarifNr columns
            ' before the second relation is built.
            parentCol(0) = (dsAdmin.Tables("Def1TarifZeit").Columns("IDTarifNr"))
            childCol(0) = dsAdmin.Tables("Def1TarifZeitWert").Columns("IDTarifNr")
            'Create the DataRelation object
            myDataRelation = New System.Data.DataRelation("TarifZeitZeitWert", parentCol, childCol)
            ' The same constraint rules as for the piece-rate relation apply: every time value row
            ' needs a matching Def1TarifZeit header, or Add throws.
            dsAdmin.Relations.Add(myDataRelation)
            'define the binding source and the datasource of the UltraGrid
            'UltraGrid ugrZeit(in frmadmin)
            ugrZeit.SetDataBinding(dsAdmin, "Def1TarifZeit")

            'Def1 Tarif KSV
            strsql = "SELECT Def1TarifTabKSV.D1_cm, Def1TarifTabKSV.LbhBaumArbZeit_MinpBaum, Def1TarifTabKSV.LbhBaumMSZeit_MinpBaum, Def1TarifTabKSV.LbhSthArbZeit_MinpBaum, Def1TarifTabKSV.LbhSthMSZeit_MinpBaum, Def1TarifTabKSV.NdhArbZeit_MinpBaum, Def1TarifTabKSV.NdhMSZeit_MinpBaum" _
                    & " FROM Def1TarifTabKSV" _
                    & " ORDER BY Def1TarifTabKSV.D1_cm "
            ' Only an UpdateCommand is taken from the builder for this table, so existing cells
            ' can be changed and written back. This handler prepares no insert or delete
            ' statements for it.
            daDef1TarifTabKSV = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabKSV.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabKSV = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabKSV)
            daDef1TarifTabKSV.UpdateCommand = dcbDef1TarifTabKSV.GetUpdateCommand()
            daDef1TarifTabKSV.UpdateCommand.Connection = DbConnection1

            ' Rows are filled in ascending D1_cm order, one row per diameter value.
            daDef1TarifTabKSV.Fill(dsAdmin, "Def1TarifTabKSV")

            'UltraGrid ugrKSV (in frmadmin)
            ugrKSV.DataSource = dsAdmin.Tables("Def1TarifTabKSV")

            'Def1 Tarif KSVZusatz
            strsql = "SELECT Def1TarifTabKSVZusatz.ID, Def1TarifTabKSVZusatz.ZeitLbhStammholz_MinpStk, Def1TarifTabKSVZusatz.ZeitLbhKranAbgelaengt_MinpStk, Def1TarifTabKSVZusatz.ZeitLbhKranUnvermessen_MinpStk, Def1TarifTabKSVZusatz.ZeitGesundschnittNdh_MinpBaum" _
                    & " FROM Def1TarifTabKSVZusatz" _
                    & " ORDER BY Def1TarifTabKSVZusatz.ID "
            ' The supplement table is also edit-only, with just an UpdateCommand tied to
            ' DbConnection1.
            daDef1TarifTabKSVZusatz = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabKSVZusatz.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabKSVZusatz = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabKSVZusatz)
            daDef1TarifTabKSVZusatz.UpdateCommand = dcbDef1TarifTabKSVZusatz.GetUpdateCommand()
            daDef1TarifTabKSVZusatz.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabKSVZusatz.Fill(dsAdmin, "Def1TarifTabKSVZusatz")

            'UltraGrid ugrKSVZusatz (in frmadmin)
            ugrKSVZusatz.DataSource = dsAdmin.Tables("Def1TarifTabKSVZusatz")

            'Def1 Tarif MGV
            strsql = " SELECT ID, NbLb, TarifNr, Tarif, BaName, EntfStufe, Entfernung_m, ArbMSNr, ArbMS, Stufe01, Stufe02, Stufe03, Stufe04, Stufe05, Stufe06, Stufe07, Stufe08, Stufe09, Stufe10, Stufe11, Stufe12, Stufe13, Stufe14, Stufe15, Stufe16, Stufe17, Stufe18, Stufe19, Stufe20, Stufe21, Stufe22, Stufe23, Stufe24, Stufe25" _
                    & " FROM Def1TarifTabMGV" _
                    & " ORDER BY ID"
            ' Stufe01 through Stufe25 are 25 fixed value columns. The companion table
            ' Def1TarifTabMGVStufe, loaded next, holds the StueckmassVon_EfmoR and
            ' StueckmassBis_EfmoR bounds for each step.
            daDef1TarifTabMGV = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabMGV.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabMGV = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabMGV)
            daDef1TarifTabMGV.UpdateCommand = dcbDef1TarifTabMGV.GetUpdateCommand()
            daDef1TarifTabMGV.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabMGV.Fill(dsAdmin, "Def1TarifTabMGV")

            'UltraGrid ugrMGV (in frmadmin)
            ugrMGV.DataSource = dsAdmin.Tables("Def1TarifTabMGV")

            'Def1 Tarif MGVStufe
            strsql = " SELECT Def1TarifTabMGVStufe.IDStufe, Def1TarifTabMGVStufe.Stufe, Def1TarifTabMGVStufe.StueckmassVon_EfmoR, Def1TarifTabMGVStufe.StueckmassBis_EfmoR" _
                    & " FROM Def1TarifTabMGVStufe" _
                    & " ORDER BY Def1TarifTabMGVStufe.IDStufe "
            ' Each step row carries a lower and an upper piece-volume bound. Only an UpdateCommand
            ' is generated, so the set of steps stays as loaded.
            daDef1TarifTabMGVStufe = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabMGVStufe.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabMGVStufe = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabMGVStufe)
            daDef1TarifTabMGVStufe.UpdateCommand = dcbDef1TarifTabMGVStufe.GetUpdateCommand()
            daDef1TarifTabMGVStufe.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabMGVStufe.Fill(dsAdmin, "Def1TarifTabMGVStufe")

            'UltraGrid ugrMGVStufe (in frmadmin)
            ugrMGVStufe.DataSource = dsAdmin.Tables("Def1TarifTabMGVStufe")

            'Def1 Tarif WIND
            strsql = " SELECT ID, NbLb, TarifNr, Tarif, BaID, BaName, ArbMSNr, ArbMS, Stufe01, Stufe02, Stufe03, Stufe04, Stufe05, Stufe06, Stufe07, Stufe08, Stufe09, Stufe10, Stufe11, Stufe12, Stufe13, Stufe14, Stufe15, Stufe16" _
                   & " FROM Def1TarifTabWIND" _
                   & " ORDER BY ID"
            ' The WIND tariff has 16 step columns, Stufe01 to Stufe16, and otherwise follows the
            ' MGV layout with an added BaID column.
            daDef1TarifTabWIND = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabWIND.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabWIND = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabWIND)
            daDef1TarifTabWIND.UpdateCommand = dcbDef1TarifTabWIND.GetUpdateCommand()
            daDef1TarifTabWIND.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabWIND.Fill(dsAdmin, "Def1TarifTabWIND")

            'UltraGrid ugrWIND (in frmadmin)
            ugrWIND.DataSource = dsAdmin.Tables("Def1TarifTabWIND")

            'Def1 Tarif WINDStufe
            strsql = " SELECT Def1TarifTabWINDStufe.IDStufe, Def1TarifTabWINDStufe.Stufe, Def1TarifTabWINDStufe.StueckmassVon_EfmoR, Def1TarifTabWINDStufe.StueckmassBis_EfmoR" _
                    & " FROM Def1TarifTabWINDStufe" _
                    & " ORDER BY Def1TarifTabWINDStufe.IDStufe "
            ' The WIND step bounds mirror the MGV step table: IDStufe, Stufe and the two
            ' piece-volume bounds.
            daDef1TarifTabWINDStufe = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabWINDStufe.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabWINDStufe = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabWINDStufe)
            daDef1TarifTabWINDStufe.UpdateCommand = dcbDef1TarifTabWINDStufe.GetUpdateCommand()
            daDef1TarifTabWINDStufe.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabWINDStufe.Fill(dsAdmin, "Def1TarifTabWINDStufe")

            'UltraGrid ugrWINDStufe (in frmadmin)
            ugrWINDStufe.DataSource = dsAdmin.Tables("Def1TarifTabWINDStufe")

            'Def1 Tarif WV
            strsql = "SELECT ID, NbLb, TarifNr, Tarif, Ba, BaName, ArbMSNr, ArbMS, EinheitVorgabeZeit, Stufe_01, Stufe_02, Stufe_I, Stufe_II, Stufe_III, Stufe_IV, Stufe_V, Stufe_VI, Stufe_VII, Stufe_VIII, Stufe_IX" _
                   & " FROM Def1TarifTabWV" _
                   & " ORDER BY ID "
            ' The WV tariff names its step columns differently, Stufe_01 and Stufe_02 followed by
            ' Stufe_I through Stufe_IX, 11 in all, plus an EinheitVorgabeZeit column.
            daDef1TarifTabWV = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabWV.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabWV = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabWV)
            daDef1TarifTabWV.UpdateCommand = dcbDef1TarifTabWV.GetUpdateCommand()
            daDef1TarifTabWV.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabWV.Fill(dsAdmin, "Def1TarifTabWV")

            'UltraGrid ugrWV (in frmadmin)
            ugrWV.DataSource = dsAdmin.Tables("Def1TarifTabWV")

            'Def1 Tarif WVStufe
            strsql = " SELECT Def1TarifTabWVStufe.IDStufe, Def1TarifTabWVStufe.Stufe, Def1TarifTabWVStufe.StueckmassVon_EfmoR, Def1TarifTabWVStufe.StueckmassBis_EfmoR" _
                    & " FROM Def1TarifTabWVStufe" _
                    & " ORDER BY Def1TarifTabWVStufe.IDStufe "
            ' The WV step bounds are the last table loaded. Once this Fill succeeds, the Try
            ' completes without reaching the Catch.
            daDef1TarifTabWVStufe = New System.Data.OleDb.OleDbDataAdapter(strsql, DbConnection1)
            daDef1TarifTabWVStufe.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbDef1TarifTabWVStufe = New System.Data.OleDb.OleDbCommandBuilder(daDef1TarifTabWVStufe)
            daDef1TarifTabWVStufe.UpdateCommand = dcbDef1TarifTabWVStufe.GetUpdateCommand()
            daDef1TarifTabWVStufe.UpdateCommand.Connection = DbConnection1

            daDef1TarifTabWVStufe.Fill(dsAdmin, "Def1TarifTabWVStufe")

            'UltraGrid ugrWVStufe (in frmadmin)
            ugrWVStufe.DataSource = dsAdmin.Tables("Def1TarifTabWVStufe")


        Catch mye As Exception
            ' A failure leaves every table after the failing query unloaded and unbound. The
            ' message is shown, Load returns normally and the form opens with what was loaded so
            ' far.
            Cursor.Current = Cursors.Default
            MsgBox(mye.Message)
        Finally
            ' Finally also resets the cursor on success, because the Try path never restores it
            ' itself.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
