' Loads every data source the form needs when it opens and binds each one to the Infragistics
' grids, dropdowns and combos on its tabs. For each table, one OleDbDataAdapter reads a query over
' DBConnection1 into the shared DataSet dsStamm. Editable tables also get their primary keys
' through AddWithKey and stored insert, update and delete commands from a command builder; lookup
' tables get no stored commands. DataRelations join master and detail tables, so that grids and
' combos bound by a relation path follow the parent row that is active in another control. The
' order is fixed: fill, then relate, then bind, then select first rows and set intEinsatz,
' intVerfHerkunft, intVerf and intTA. A single Try wraps all of it, so any failure stops the
' remaining steps and shows its message.
Imports Microsoft.VisualBasic.ControlChars

Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Imports Microsoft.Office.Interop

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Partial Public Class formstamm
    Inherits System.Windows.Forms.Form


   

#Region "Load"

    ''' <summary>
    ''' Runs once when the form loads and sets up every table and binding in one pass. The steps
    ''' depend on their order: each DataTable must be filled before a DataRelation names its
    ''' columns, and each relation must be in dsStamm before a control binds to a path such as
    ''' "Vor6Verfahren.VerfahrenTeilarbeit". Because the whole body sits in one Try, the first
    ''' failure skips every later table and binding.
    ''' </summary>
    Private Sub formstamm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        OleDbConnection1.ConnectionString = strDBConnection

        ' Height and Width are set while the window is still in its normal state, so 1016 x 734
        ' becomes the size the form returns to when the user restores it from the maximized state
        ' set next.
        Me.Height = 734
        Me.Width = 1016

        WindowState = FormWindowState.Maximized

        ' The three group boxes grpEST, grpZeitlohn and grpStckLohn get the same location, so they
        ' lie on top of each other. Moving one of them without the others breaks that overlap.
        ' grpRotte sits at its own spot near the bottom left.
        tbctrlstamm.Size = New System.Drawing.Size(1000, 654)
        grpEST.Location = New Point(318, 309)
        grpZeitlohn.Location = New Point(318, 309)
        grpStckLohn.Location = New Point(318, 309)
        grpRotte.Location = New Point(3, 535)

        ' The wait cursor stays until the Finally block, which resets it whether loading succeeded
        ' or failed.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Key handling from lib_ultragrid is applied to the three grids whose tables get stored
        ' insert, update and delete commands below: Vor3GueteIL, Vor3GueteQualBA and
        ' Vor5Holzpreise.
        lib_ultragrid.CustomizeKeyActions(ugrGutIL)
        lib_ultragrid.CustomizeKeyActions(ugrGute)
        lib_ultragrid.CustomizeKeyActions(ugrPreise)

        Try
            ' The connection is opened only when it is in the Closed state. Because it is already
            ' open when the adapters fill, each Fill leaves it open instead of opening and closing
            ' it per query, so the connection is still open after the load.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

#Region "Allgemein"
            'Baumarten Zuordnungstabelle für die Eingabe, Baumarten über zwei kleine Listenfelder
            strsql = "SELECT IDBa, " & strSprache & " AS Baumart, NbLb FROM Def1BaZuordnung WHERE IDBa > 0 ORDER BY IDBa"

            ' The table is stored in dsStamm as "DefBaZu". The lookups below ask for "defBaZu" and
            ' still find it, because the DataSet's table lookup falls back to a case-insensitive
            ' match when only one table fits. The filter IDBa > 0 keeps IDs of zero and below out
            ' of these lists; the unfiltered set is loaded separately as Def1BaZuordnungall.
            dauddBA = New OleDbDataAdapter(strsql, DBConnection1)
            dcbBA = New OleDbCommandBuilder(dauddBA)
            dauddBA.Fill(dsStamm, "DefBaZu")

            'Übergabe des DataSets in die übersichtliche Dropdown-Liste 
            uddBa.DataSource = dsStamm.Tables("defBaZu")
            uddBa.ValueMember = "IDBa"
            uddBa.DisplayMember = "Baumart"

            'GUETE VERZEICHNIS Grid

            uddGutBa.DataSource = dsStamm.Tables("defBaZu")
            uddGutBa.ValueMember = "IDBa"
            uddGutBa.DisplayMember = "Baumart"

            'Für die IL-Tabelle
            ucbGutBA.DataSource = dsStamm.Tables("defBaZu")
            ' ucbGutBA, ucbgutban and ucbBASort all use the same DataTable with
            ' SyncWithCurrencyManager set. On the form's binding context they therefore share one
            ' position, and choosing a tree species in one moves the selected row of the others.
            ' Loading a separate copy, as is done for the quality and grade lists below, is what
            ' keeps combos independent.
            ucbGutBA.SyncWithCurrencyManager = True
            ucbGutBA.ValueMember = "IDBa"
            ucbGutBA.DisplayMember = "Baumart"

            'Für die Stamm-Tabelle
            ucbgutban.DataSource = dsStamm.Tables("defBaZu")
            ucbgutban.SyncWithCurrencyManager = True
            ucbgutban.ValueMember = "IDBa"
            ucbgutban.DisplayMember = "Baumart"


            ucbBASort.DataSource = dsStamm.Tables("defBaZu")
            ucbBASort.SyncWithCurrencyManager = True
            ucbBASort.ValueMember = "IDBa"
            ucbBASort.DisplayMember = "Baumart"

            'Staaten
            strsql = "SELECT IDStaat, " & strSprache & " AS Land FROM Def1Staat ORDER BY Standard DESC"

            ' Ordering by Standard DESC puts rows with the higher Standard value first in the
            ' dropdown. Standard is not selected; it is used only for sorting.
            dauddStaat = New OleDbDataAdapter(strsql, DBConnection1)
            dcbStaat = New OleDbCommandBuilder(dauddStaat)
            dauddStaat.Fill(dsStamm, "Def1Staat")

            uddStaat.DataSource = dsStamm.Tables("Def1Staat")
            uddStaat.ValueMember = "IDStaat"
            uddStaat.DisplayMember = "LAND"

            'Bundesländer
            strsql = "SELECT IDBL, " & strSprache & " AS Bundesland FROM Def1Bundesland ORDER BY IDBL"

            dauddBL = New OleDbDataAdapter(strsql, DBConnection1)
            dcbBL = New OleDbCommandBuilder(dauddBL)
            dauddBL.Fill(dsStamm, "Def1Bundesland")


            uddBL.DataSource = dsStamm.Tables("Def1Bundesland")
            uddBL.ValueMember = "IDBL"
            uddBL.DisplayMember = "Bundesland"

            'Forstamt 
            strsql = "SELECT IDHerkunft, IDStaat, IDBL, IDForstamt, ForstamtName FROM Def1Forstamt ORDER BY IDHerkunft"

            ' AddWithKey makes Fill copy the primary key from the database into the DataTable, so
            ' key lookups and relations can rely on unique parent rows. The builder's commands are
            ' fetched once and stored on the adapter, and each gets its Connection set explicitly
            ' to DBConnection1. A later daDef1Forstamt.Update therefore sends the added, changed
            ' and deleted rows back to Def1Forstamt. The same pattern recurs for every editable
            ' table below.
            daDef1Forstamt = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1Forstamt.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbDef1Forstamt = New OleDbCommandBuilder(daDef1Forstamt)
            daDef1Forstamt.InsertCommand = dcbDef1Forstamt.GetInsertCommand()
            daDef1Forstamt.DeleteCommand = dcbDef1Forstamt.GetDeleteCommand()
            daDef1Forstamt.UpdateCommand = dcbDef1Forstamt.GetUpdateCommand()
            daDef1Forstamt.InsertCommand.Connection = DBConnection1
            daDef1Forstamt.DeleteCommand.Connection = DBConnection1
            daDef1Forstamt.UpdateCommand.Connection = DBConnection1

            daDef1Forstamt.Fill(dsStamm, "Def1Forstamt")

            uddHerkunft.DataSource = dsStamm.Tables("Def1Forstamt")
            uddHerkunft.ValueMember = "IDHerkunft"
            uddHerkunft.DisplayMember = "Forstamtname"

            'Forstbetrieb
            strsql = "SELECT IDHerkunft, IDFBNummer, FB_Name, DT_Bezeichnung, BH_Name FROM Def1ForstBetrieb ORDER BY IDHerkunft, IDFBNummer"


            daDef1Forstbetrieb = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1Forstbetrieb.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbDef1Forstbetrieb = New OleDbCommandBuilder(daDef1Forstbetrieb)
            daDef1Forstbetrieb.InsertCommand = dcbDef1Forstbetrieb.GetInsertCommand()
            daDef1Forstbetrieb.DeleteCommand = dcbDef1Forstbetrieb.GetDeleteCommand()
            daDef1Forstbetrieb.UpdateCommand = dcbDef1Forstbetrieb.GetUpdateCommand()
            daDef1Forstbetrieb.InsertCommand.Connection = DBConnection1
            daDef1Forstbetrieb.DeleteCommand.Connection = DBConnection1
            daDef1Forstbetrieb.UpdateCommand.Connection = DBConnection1

            daDef1Forstbetrieb.Fill(dsStamm, "Def1Forstbetrieb")

            ' The final False creates the relation without constraints. No unique key is forced on
            ' Def1Forstamt.IDHerkunft, and Forstbetrieb rows whose IDHerkunft matches no Forstamt
            ' are still allowed. Def1ForstBetrieb is found even though it was filled as
            ' Def1Forstbetrieb, because the table name lookup ignores case when the match is
            ' unambiguous.
            myDataRelation = New DataRelation("ForstamtBetrieb", dsStamm.Tables("Def1Forstamt").Columns("IDHerkunft"), dsStamm.Tables("Def1ForstBetrieb").Columns("IDHerkunft"), False)
            dsStamm.Relations.Add(myDataRelation)

            ' Binding ugrForst to the parent table lets the grid show the ForstamtBetrieb relation
            ' as a child band, listing each Forstamt's Forstbetrieb rows beneath it.
            ugrForst.SetDataBinding(dsStamm, "Def1Forstamt")
#End Region

            '------------
#Region "sbzSrc-Güte-Vorkalkulation"

            'Güteentstehung Vor3Gütequal Tabelle Qualität
            strsql = "SELECT IDGQual, " & strSprache & " AS Qualität, Standard FROM DefM3GueteQual ORDER BY IDGQual "


            ' The qualities are read twice with the same adapter. DefM3GueteQual feeds ucbGutQual
            ' and uddGutQual, which gets no ValueMember or DisplayMember here. A second copy,
            ' DefM3GueteQual2, feeds ucbgutQualn, so the two synced combos do not share a
            ' position.
            daGutQual = New OleDbDataAdapter(strsql, DBConnection1)
            daGutQual.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbGutQual = New OleDbCommandBuilder(daGutQual)
            daGutQual.Fill(dsStamm, "DefM3GueteQual")

            ucbGutQual.DataSource = dsStamm.Tables("DefM3GueteQual")
            ucbGutQual.SyncWithCurrencyManager = True
            ucbGutQual.ValueMember = "IDGQual"
            ucbGutQual.DisplayMember = "Qualität"

            'Guetequalität Ubergabegrid
            uddGutQual.DataSource = dsStamm.Tables("DefM3GueteQual")

            'Stammdaten oberer Bereich 
            daGutQual.Fill(dsStamm, "DefM3GueteQual2")
            ucbgutQualn.DataSource = dsStamm.Tables("DefM3GueteQual2")
            ucbgutQualn.SyncWithCurrencyManager = True
            ucbgutQualn.ValueMember = "IDGQual"
            ucbgutQualn.DisplayMember = "Qualität"

            'Gütekasse komplett
            strsql = " SELECT IDGuete, Guete, IDHKSSO, BHDmin_cmmR AS minBHD, Standard AS Def, " & strSprache & " AS Bemerkung FROM Def1Gueteklassen WHERE (IDGuete > 0) ORDER BY IDGuete "

            ' Only grades with IDGuete above zero are listed. Columns are renamed to minBHD, Def
            ' and Bemerkung, and the remark text comes from the column named by strSprache. Each
            ' Fill into a new table name runs the query again and creates a separate table. This
            ' gives each of the twelve combos ucbgut11 to ucbgut43, and the dropdown uddGutGuete,
            ' its own copy and its own currency position.
            daucbGut = New OleDbDataAdapter(strsql, DBConnection1)
            dcbGut = New OleDbCommandBuilder(daucbGut)
            daucbGut.Fill(dsStamm, "Def1Gueteklassen")

            ucbgut11.DataSource = dsStamm.Tables("Def1Gueteklassen")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen12")
            ucbgut12.DataSource = dsStamm.Tables("Def1Gueteklassen12")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen13")
            ucbgut13.DataSource = dsStamm.Tables("Def1Gueteklassen13")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen21")
            ucbgut21.DataSource = dsStamm.Tables("Def1Gueteklassen21")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen22")
            ucbgut22.DataSource = dsStamm.Tables("Def1Gueteklassen22")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen23")
            ucbgut23.DataSource = dsStamm.Tables("Def1Gueteklassen23")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen31")
            ucbgut31.DataSource = dsStamm.Tables("Def1Gueteklassen31")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen32")
            ucbgut32.DataSource = dsStamm.Tables("Def1Gueteklassen32")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen33")
            ucbgut33.DataSource = dsStamm.Tables("Def1Gueteklassen33")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen41")
            ucbgut41.DataSource = dsStamm.Tables("Def1Gueteklassen41")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen42")
            ucbgut42.DataSource = dsStamm.Tables("Def1Gueteklassen42")

            daucbGut.Fill(dsStamm, "Def1Gueteklassen43")
            ucbgut43.DataSource = dsStamm.Tables("Def1Gueteklassen43")

            ucbgut11.SyncWithCurrencyManager = True
            ucbgut12.SyncWithCurrencyManager = True
            ucbgut13.SyncWithCurrencyManager = True
            ucbgut21.SyncWithCurrencyManager = True
            ucbgut22.SyncWithCurrencyManager = True
            ucbgut23.SyncWithCurrencyManager = True
            'Damit die nicht erlaubten Kombination nicht angezeigt wird.
            ucbgut31.SyncWithCurrencyManager = True
            ucbgut32.SyncWithCurrencyManager = True
            ucbgut33.SyncWithCurrencyManager = True
            ucbgut41.SyncWithCurrencyManager = True
            ucbgut42.SyncWithCurrencyManager = True
            ucbgut43.SyncWithCurrencyManager = True

            daucbGut.Fill(dsStamm, "Def1Gueteklassenalg")
            'Übergabegrid
            uddGutGuete.DataSource = dsStamm.Tables("Def1Gueteklassenalg")
            uddGutGuete.ValueMember = "IDGuete"
            uddGutGuete.DisplayMember = "Guete"

            'für IL Güteklassen
            strsql = " SELECT IDGuete, Guete, IDHKSSO  FROM Def1Gueteklassen WHERE (IDHKSSO = 2) ORDER BY IDGuete "

            ' These grade lists are restricted to IDHKSSO = 2. Def1GueteklassenIL feeds the
            ' dropdown uddGutIL, and two more copies feed the section combos ucbgutvIL and
            ' ucbgutbIL so that each keeps its own selection.
            daucbGuetIL = New OleDbDataAdapter(strsql, DBConnection1)
            dcbGuetIL = New OleDbCommandBuilder(daucbGuetIL)
            daucbGuetIL.Fill(dsStamm, "Def1GueteklassenIL")

            uddGutIL.DataSource = dsStamm.Tables("Def1GueteklassenIL")

            'Abschnitt1
            daucbGuetIL.Fill(dsStamm, "Def1GueteklassenILS1")
            ucbgutvIL.DataSource = dsStamm.Tables("Def1GueteklassenILS1")

            'Abschnitt2
            daucbGuetIL.Fill(dsStamm, "Def1GueteklassenILS2")
            ucbgutbIL.DataSource = dsStamm.Tables("Def1GueteklassenILS2")

            'bei ILs hier ausfüllen
            ucbgutvIL.ValueMember = "IDGuete"
            ucbgutvIL.DisplayMember = "Guete"
            ucbgutbIL.SyncWithCurrencyManager = True
            ucbgutbIL.ValueMember = "IDGuete"
            ucbgutbIL.DisplayMember = "Guete"

            'für S-TH und Hobelware Güteklassen
            strsql = " SELECT IDGuete, Guete, IDHKSSO  FROM Def1Gueteklassen WHERE (IDHKSSO = 1) OR (IDHKSSO=3) ORDER BY IDGuete "

            ' Uses the same pattern for grades with IDHKSSO 1 or 3, with three copies for the
            ' three section combos ucbgutvSTH, ucbgutbSTH and ucbgutnSTH.
            daucbGutSTH = New OleDbDataAdapter(strsql, DBConnection1)
            dcbGutSTH = New OleDbCommandBuilder(daucbGutSTH)

            'Abschnitt1
            daucbGutSTH.Fill(dsStamm, "Def1GueteklassenSTHS1")
            ucbgutvSTH.DataSource = dsStamm.Tables("Def1GueteklassenSTHS1")

            'Abschnitt2
            daucbGutSTH.Fill(dsStamm, "Def1GueteklassenSTHS2")
            ucbgutbSTH.DataSource = dsStamm.Tables("Def1GueteklassenSTHS2")

            'Abschnitt3
            daucbGutSTH.Fill(dsStamm, "Def1GueteklassenSTHS3")
            ucbgutnSTH.DataSource = dsStamm.Tables("Def1GueteklassenSTHS3")

            ucbgutvSTH.SyncWithCurrencyManager = True
            ucbgutvSTH.ValueMember = "IDGuete"
            ucbgutvSTH.DisplayMember = "Guete"
            ucbgutbSTH.SyncWithCurrencyManager = True
            ucbgutbSTH.ValueMember = "IDGuete"
            ucbgutbSTH.DisplayMember = "Guete"
            ucbgutnSTH.SyncWithCurrencyManager = True
            ucbgutnSTH.ValueMember = "IDGuete"
            ucbgutnSTH.DisplayMember = "Guete"


            '------------------------------------------------------------------
            'Gütequalität /Baumarten in der Vorkalkulation --mit Relationen
            strsql = " SELECT IDHerkunft, IDBa, IDGQual FROM Vor3GueteQualBA ORDER BY IDHerkunft, IDGQual, IDBa "

            ' Vor3GueteQualBA becomes the parent of both Vor3GueteIL and Vor3GueteBHD through the
            ' three-column key IDHerkunft, IDBa, IDGQual added below. AddWithKey brings its
            ' database key along with the rows.
            daGutQualBA = New OleDbDataAdapter(strsql, DBConnection1)
            daGutQualBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbGutQualBA = New OleDbCommandBuilder(daGutQualBA)
            daGutQualBA.InsertCommand = dcbGutQualBA.GetInsertCommand()
            daGutQualBA.DeleteCommand = dcbGutQualBA.GetDeleteCommand()
            daGutQualBA.UpdateCommand = dcbGutQualBA.GetUpdateCommand()
            daGutQualBA.InsertCommand.Connection = DBConnection1
            daGutQualBA.DeleteCommand.Connection = DBConnection1
            daGutQualBA.UpdateCommand.Connection = DBConnection1
            daGutQualBA.Fill(dsStamm, "Vor3GueteQualBA") 'vorher Vorliegend3_Guetequal

            '-----------
            'Güteeinstufung IL Vor3GueteIL
            strsql = "SELECT IDHerkunft, IDBa, IDGQual, IDGuete, StammAnt_pz FROM Vor3GueteIL ORDER BY IDHerkunft, IDBa, IDGQual, IDGuete "

            ' Vor3GueteIL holds a StammAnt_pz value per grade for each IDHerkunft, IDBa, IDGQual
            ' combination, and it is editable through the stored commands.
            daGutIL = New OleDbDataAdapter(strsql, DBConnection1)
            daGutIL.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbGutIL = New OleDbCommandBuilder(daGutIL)
            daGutIL.InsertCommand = dcbGutIL.GetInsertCommand()
            daGutIL.DeleteCommand = dcbGutIL.GetDeleteCommand()
            daGutIL.UpdateCommand = dcbGutIL.GetUpdateCommand()
            daGutIL.InsertCommand.Connection = DBConnection1
            daGutIL.DeleteCommand.Connection = DBConnection1
            daGutIL.UpdateCommand.Connection = DBConnection1
            daGutIL.Fill(dsStamm, "Vor3GueteIL")

            ' This first binding to the whole table is replaced further down. The grid is rebound
            ' there to the relation path, which limits it to the rows of the current
            ' Vor3GueteQualBA row.
            ugrGutIL.DataSource = dsStamm.Tables("Vor3GueteIL")
            If ugrGutIL.Rows.Count > 0 Then
                ugrGutIL.ActiveRow = ugrGutIL.Rows(0)
            End If

            '------
            'Stammtabellen

            'erst BHD-Tabelle
            strsql = " SELECT IDHerkunft, IDBa, IDGQual, IDBHD  FROM Vor3GueteBHD ORDER BY IDHerkunft, IDBa, IDGQual, IDBHD "

            ' Both ValueMember and DisplayMember are IDBHD, so the combo shows and returns the raw
            ' BHD key. Its data source is replaced below by the relation path, so in the end it
            ' lists only the BHD rows of the current Vor3GueteQualBA row.
            daucbGutBHD = New OleDbDataAdapter(strsql, DBConnection1)
            daucbGutBHD.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbGutBHD = New OleDbCommandBuilder(daucbGutBHD)
            daucbGutBHD.Fill(dsStamm, "Vor3GueteBHD")
            ucbGutBHD.DataSource = dsStamm.Tables("Vor3GueteBHD")
            ucbGutBHD.SyncWithCurrencyManager = True
            ucbGutBHD.ValueMember = "IDBHD"
            ucbGutBHD.DisplayMember = "IDBHD"


            'dann die quasi Untertabelle
            strsql = " SELECT IDHerkunft, IDBa, IDGQual, IDBHD, IDGueteKoll, StammAnt_PZ, GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3  FROM Vor3GueteStamm ORDER BY IDHerkunft, IDBa, IDGQual, IDBHD, IDGueteKoll "

            ' Vor3GueteStamm is the level under Vor3GueteBHD. It shares the same four key columns
            ' and adds IDGueteKoll.
            daGutST = New OleDbDataAdapter(strsql, DBConnection1)
            daGutST.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbGutST = New OleDbCommandBuilder(daGutST)
            daGutST.InsertCommand = dcbGutST.GetInsertCommand()
            daGutST.DeleteCommand = dcbGutST.GetDeleteCommand()
            daGutST.UpdateCommand = dcbGutST.GetUpdateCommand()
            daGutST.InsertCommand.Connection = DBConnection1
            daGutST.DeleteCommand.Connection = DBConnection1
            daGutST.UpdateCommand.Connection = DBConnection1
            daGutST.Fill(dsStamm, "Vor3GueteStamm")


            'Relationen eintragen

            'Vor3_Baumartqualität - Vor3_GüteINST
            parentCol2(0) = dsStamm.Tables("Vor3GueteQualBA").Columns("IDHerkunft")
            parentCol2(1) = dsStamm.Tables("Vor3GueteQualBA").Columns("IDBA")
            parentCol2(2) = dsStamm.Tables("Vor3GueteQualBA").Columns("IDGQual")

            childCol2(0) = dsStamm.Tables("Vor3GueteIL").Columns("IDHerkunft")
            childCol2(1) = dsStamm.Tables("Vor3GueteIL").Columns("IDBA")
            childCol2(2) = dsStamm.Tables("Vor3GueteIL").Columns("IDGQual")

            myDataRelation = New DataRelation("Vor3GueteQualBAVor3GueteIL", parentCol2, childCol2)
            dsStamm.Relations.Add(myDataRelation)

            ' The same three-column parent key links Vor3GueteBHD, so one Vor3GueteQualBA row has
            ' two child sets: its IL grades and its BHD levels.
            parentCol4(0) = dsStamm.Tables("Vor3GueteQualBA").Columns("IDHerkunft")
            parentCol4(1) = dsStamm.Tables("Vor3GueteQualBA").Columns("IDBA")
            parentCol4(2) = dsStamm.Tables("Vor3GueteQualBA").Columns("IDGQual")

            childCol4(0) = dsStamm.Tables("Vor3GueteBHD").Columns("IDHerkunft")
            childCol4(1) = dsStamm.Tables("Vor3GueteBHD").Columns("IDBA")
            childCol4(2) = dsStamm.Tables("Vor3GueteBHD").Columns("IDGQual")

            myDataRelation = New DataRelation("Vor3GueteQualBAVor3GueteBHD", parentCol4, childCol4)
            dsStamm.Relations.Add(myDataRelation)

            ' The third relation uses four columns by adding IDBHD, so Vor3GueteStamm rows hang
            ' under a single BHD row. For example, a BHD row with IDHerkunft 1, IDBa 2, IDGQual 3
            ' and IDBHD 4 owns exactly the stem rows that carry those four values.
            parentCol3(0) = dsStamm.Tables("Vor3GueteBHD").Columns("IDHerkunft")
            parentCol3(1) = dsStamm.Tables("Vor3GueteBHD").Columns("IDBA")
            parentCol3(2) = dsStamm.Tables("Vor3GueteBHD").Columns("IDGQual")
            parentCol3(3) = dsStamm.Tables("Vor3GueteBHD").Columns("IDBHD")

            childCol3(0) = dsStamm.Tables("Vor3GueteStamm").Columns("IDHerkunft")
            childCol3(1) = dsStamm.Tables("Vor3GueteStamm").Columns("IDBA")
            childCol3(2) = dsStamm.Tables("Vor3GueteStamm").Columns("IDGQual")
            childCol3(3) = dsStamm.Tables("Vor3GueteStamm").Columns("IDBHD")

            myDataRelation = New DataRelation("Vor3GueteBHDVor3GueteStamm", parentCol3, childCol3)
            dsStamm.Relations.Add(myDataRelation)

            ' Both grids bind to dsStamm, so they share one currency manager for Vor3GueteQualBA.
            ' Moving the active row in ugrGute changes which Vor3GueteIL rows ugrGutIL shows
            ' through the relation path.
            ugrGute.SetDataBinding(dsStamm, "Vor3GueteQualBA")
            ugrGutIL.SetDataBinding(dsStamm, "Vor3GueteQualBa.Vor3GueteQualBAVor3GueteIL")

            'Binding direkt

            ucbGutBA.DataBindings.Add("Value", ugrGute.DataSource, "Vor3GueteQualBA.IDBa")
            ucbGutQual.DataBindings.Add("Value", ugrGute.DataSource, "Vor3GueteQualBA.IDGQual")


            ucbGutBHD.SetDataBinding(dsStamm, "Vor3GueteQualBA.Vor3GueteQualBAVor3GueteBHD")

            ' Sets the starting layout. The combos bound to the current row (ucbGutBA, ucbGutQual
            ' and ucbGutBHD) are visible. Their counterparts ucbgutban and ucbgutQualn, the editor
            ' uneBHD and btnIL are hidden.
            ucbGutBA.Show()
            ucbgutban.Hide()
            ucbGutQual.Show()
            ucbgutQualn.Hide()
            uneBHD.Hide()
            ucbGutBHD.Show()
            btnIL.Hide()


            If ugrGute.Rows.Count > 1 Then
                ugrGute.ActiveRow = ugrGute.Rows(0)
            End If

#End Region '-----------------

            '--------------

#Region " sbzSrc - Sortimente "

            'Vorkalkulation/ Sortimente/ Preise
            'Sortimente/ Stammdaten- Vor4Sortimente

            'HKSSortengrid

            strsql = "SELECT IDHKSSO AS ID, DefM4HKSSorte." & strSprache & " AS HKSSorte, DefM4HKSSorte.Standard, ZugBezGrID, DefM4ZugabeBezugsgroesse." & strSprache & " AS ZugabeBez, ZugabeWert, ZugabeEinheit, ZugabeMin_cm " & _
                        " FROM DefM4ZugabeBezugsgroesse RIGHT JOIN DefM4HKSSorte ON DefM4ZugabeBezugsgroesse.IDZugBezGr = DefM4HKSSorte.ZugBezGrID " & _
                        " WHERE (IDHKSSO > 0 AND IDHKSSO < 4) ORDER BY DefM4HKSSorte.Standard, IDHKSSO "


            'ehemaliger 2-ter Teil
            daucbHKSSort = New OleDbDataAdapter(strsql, DBConnection1)

            dcbHKSSort = New OleDbCommandBuilder(daucbHKSSort)
            daucbHKSSort.Fill(dsStamm, "DefM4HKSSorte")

            ucbHKSSort.DataSource = dsStamm.Tables("DefM4HKSSorte")
            ucbHKSSort.SyncWithCurrencyManager = True
            ucbHKSSort.ValueMember = "ID"
            ucbHKSSort.DisplayMember = "HKSSorte"

            ' strStandardSort is appended directly after the table name and then extended by ",
            ' IDEHMeng", so it must end in an ORDER BY column list, with IDEHMeng breaking ties.
            ' The same table feeds both the synced combo ucbEHBegr and the dropdown uddM4EHMeng.
            strsql = "SELECT IDEHMeng AS ID, " & strSprache & " AS Einheit, Standard  FROM DefM4EinheitMenge " & strStandardSort & ", IDEHMeng "


            daucbEHMeng = New OleDbDataAdapter(strsql, DBConnection1)

            dcbEHMeng = New OleDbCommandBuilder(daucbEHMeng)
            daucbEHMeng.Fill(dsStamm, "DefM4EinheitMenge")

            ucbEHBegr.DataSource = dsStamm.Tables("DefM4EinheitMenge")
            ucbEHBegr.SyncWithCurrencyManager = True
            ucbEHBegr.ValueMember = "ID"
            ucbEHBegr.DisplayMember = "Einheit"

            uddM4EHMeng.DataSource = dsStamm.Tables("DefM4EinheitMenge")
            uddM4EHMeng.ValueMember = "ID"
            uddM4EHMeng.DisplayMember = "Einheit"


            'Dropdownliste Längen Maßeinheit 
            'Längenmaßeinheit für den Rundholzdurchmesser (cm,mm)
            strsql = "SELECT Wert FROM Defm4LaeRund ORDER BY Wert"

            ' Both length lookups below use the stored Wert as value and as display, so a
            ' selection yields the number itself rather than a key.
            daucbRund = New OleDbDataAdapter(strsql, DBConnection1)
            dcbRund = New OleDbCommandBuilder(daucbRund)
            daucbRund.Fill(dsStamm, "DefM4LaeRund")

            ucbRund.DataSource = dsStamm.Tables("DefM4LaeRund")
            ucbRund.ValueMember = "Wert"
            ucbRund.DisplayMember = "Wert"

            'Zugabenbezugsgröße (in Metern)

            strsql = "SELECT Wert, Einheit, MindestWert_cm FROM Defm4LaeZugabe ORDER BY Wert"

            daucbLaeZu = New OleDbDataAdapter(strsql, DBConnection1)
            dcbLaeZu = New OleDbCommandBuilder(daucbLaeZu)
            daucbLaeZu.Fill(dsStamm, "DefM4LaeZugabe")

            ucbLaeZu.DataSource = dsStamm.Tables("DefM4LaeZugabe")
            ucbLaeZu.ValueMember = "Wert"
            ucbLaeZu.DisplayMember = "Wert"


            'Sortimente Relationen (Def4Sortiment+ Def4Sortimentdaten)
            strsql = "SELECT IDSortiment, BaID, Sortiment, Datum, " & _
            " HKSSorteID, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " & _
            " KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezgrID, ZugabeWert, ZugabeEinheit, " & _
            " ZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cm, BHDMax_cm, " & _
            " DmDzmRind, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, " & _
            " Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, Bemerkung, HerkunftID " & _
            " FROM Vor4Sortimente " _
            & " ORDER BY BaID, Datum"

            ' Vor4Sortimente is the editable sortiment table, read with all its columns in BaID,
            ' Datum order. SelSortimente below is a joined view of it for the selection combo
            ' ucbSorti.
            daSorti = New OleDbDataAdapter(strsql, DBConnection1)
            daSorti.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbSorti = New OleDbCommandBuilder(daSorti)
            daSorti.InsertCommand = dcbSorti.GetInsertCommand()
            daSorti.DeleteCommand = dcbSorti.GetDeleteCommand()
            daSorti.UpdateCommand = dcbSorti.GetUpdateCommand()
            daSorti.InsertCommand.Connection = DBConnection1
            daSorti.DeleteCommand.Connection = DBConnection1
            daSorti.UpdateCommand.Connection = DBConnection1

            daSorti.Fill(dsStamm, "Vor4Sortimente")


            ' The LEFT JOINs keep every sortiment even when its HKS sort, its grades or its tree
            ' species have no match, leaving those columns empty. Def1Gueteklassen is joined
            ' twice, the second time under the alias Def1Gueteklassen_1, so one row can show both
            ' the from-grade and the to-grade names. The sort uses the fixed column
            ' Def1BaZuordnung.Germ rather than the column named by strSprache, so the order does
            ' not change with that setting.
            strsql = "SELECT Vor4Sortimente.IDSortiment AS ID, Def1BaZuordnung." & strSprache & " AS Baumart, " & _
                        " Def1BaZuordnung.NbLb As NbLb, Vor4Sortimente.Sortiment, " & _
                        " DefM4HKSSorte." & strSprache & " AS HKSSorte, " & _
                        " Vor4Sortimente.HKSSorteID, " & _
                        " Def1Gueteklassen.Guete AS Guetevon, Vor4Sortimente.GueteVonID AS GueteVonID, " & _
                        " Def1Gueteklassen_1.Guete AS Guetebis, Vor4Sortimente.GueteBisID AS GueteBisID, Vor4Sortimente.Datum " & _
                        " FROM (((Vor4Sortimente LEFT JOIN DefM4HKSSorte ON Vor4Sortimente.HKSSorteID = DefM4HKSSorte.IDHKSSO) " & _
                        " LEFT JOIN Def1Gueteklassen ON Vor4Sortimente.GueteVonID = Def1Gueteklassen.IDGuete) " & _
                        " LEFT JOIN Def1Gueteklassen AS Def1Gueteklassen_1 ON Vor4Sortimente.GueteBisID = Def1Gueteklassen_1.IDGuete) " & _
                        " LEFT JOIN Def1BaZuordnung ON Vor4Sortimente.BaID = Def1BaZuordnung.IDBa " & _
                        " ORDER BY Def1BaZuordnung.Germ, Vor4Sortimente.WZSortKZ, Vor4Sortimente.Datum "

            daucbSorti = New OleDbDataAdapter(strsql, DBConnection1)
            dcbucbSorti = New OleDbCommandBuilder(daucbSorti)
            daucbSorti.Fill(dsStamm, "SelSortimente")

            ucbSorti.DataSource = dsStamm.Tables("SelSortimente")
            ucbSorti.SyncWithCurrencyManager = True
            ucbSorti.ValueMember = "ID"
            ucbSorti.DisplayMember = "Sortiment"

            'Holzpreise in der Vorkalkulation- mit Relationen - Vor5Holzpreise-->> Vor5_Klpreis, Att. Vor5_ZuAbschlag //*
            strsql = "SELECT IDPreis, BaID AS Baumart, HKSSorteID AS HKSSorte, GueteID AS IDGuete, EinheitMengeID, " & _
                    " FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, EinheitErloesID, Datum, IDSortiment, ADRID, " & _
                    " WZUsed, INAKT, Bemerkung, HerkunftID, WZPreisKZ, Sortiment, Kaeufer " & _
                    " FROM Vor5Holzpreise " & _
                    " WHERE (WZPreisKZ = " & CStr(intFalse) & ") " & _
                    " ORDER BY BaID, HKSSorteID, GueteID, Datum "

            daHolzpreis = New OleDbDataAdapter(strsql, DBConnection1)
            daHolzpreis.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbHolzpreis = New OleDbCommandBuilder(daHolzpreis)
            daHolzpreis.InsertCommand = dcbHolzpreis.GetInsertCommand()
            daHolzpreis.DeleteCommand = dcbHolzpreis.GetDeleteCommand()
            daHolzpreis.UpdateCommand = dcbHolzpreis.GetUpdateCommand()
            daHolzpreis.InsertCommand.Connection = DBConnection1
            daHolzpreis.DeleteCommand.Connection = DBConnection1
            daHolzpreis.UpdateCommand.Connection = DBConnection1

            daHolzpreis.Fill(dsStamm, "Vor5Holzpreise")

            'Vor5_KLpreis
            strsql = "SELECT IDPreis, HKSKlID AS HKSKlasse, Preis FROM  Vor5KLPreise " & _
                    " ORDER BY IDPreis, HKSKLID "
            ' Class prices and surcharges both hang off Vor5Holzpreise by IDPreis. Each gets the
            ' full set of stored commands, so ugrPreise can edit all three levels.
            daKLpreis = New OleDbDataAdapter(strsql, DBConnection1)
            daKLpreis.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbKLpreis = New OleDbCommandBuilder(daKLpreis)
            daKLpreis.InsertCommand = dcbKLpreis.GetInsertCommand()
            daKLpreis.DeleteCommand = dcbKLpreis.GetDeleteCommand()
            daKLpreis.UpdateCommand = dcbKLpreis.GetUpdateCommand()
            daKLpreis.InsertCommand.Connection = DBConnection1
            daKLpreis.DeleteCommand.Connection = DBConnection1
            daKLpreis.UpdateCommand.Connection = DBConnection1

            daKLpreis.Fill(dsStamm, "Vor5KLPreise")

            'Vor_ZuAd.Tabelle
            strsql = "SELECT IDPreis, IDZuAB AS Abschlagstyp, Abschlag FROM  Vor5ZuAbschlag " & _
                    " ORDER BY IDPreis "
            daZuAbschlag = New OleDbDataAdapter(strsql, DBConnection1)
            daZuAbschlag.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbZuAbschlag = New OleDbCommandBuilder(daZuAbschlag)
            daZuAbschlag.InsertCommand = dcbZuAbschlag.GetInsertCommand()
            daZuAbschlag.DeleteCommand = dcbZuAbschlag.GetDeleteCommand()
            daZuAbschlag.UpdateCommand = dcbZuAbschlag.GetUpdateCommand()
            daZuAbschlag.InsertCommand.Connection = DBConnection1
            daZuAbschlag.DeleteCommand.Connection = DBConnection1
            daZuAbschlag.UpdateCommand.Connection = DBConnection1

            daZuAbschlag.Fill(dsStamm, "Vor5ZuAbschlag")

            'Relationen
            myDataRelation = New DataRelation("PreisKL", dsStamm.Tables("Vor5Holzpreise").Columns("IDPreis"), dsStamm.Tables("Vor5KLPreise").Columns("IDPreis"), False)
            dsStamm.Relations.Add(myDataRelation)

            myDataRelation = New DataRelation("PreisZuAb", dsStamm.Tables("Vor5Holzpreise").Columns("IDPreis"), dsStamm.Tables("Vor5ZuAbschlag").Columns("IDPreis"), False)
            dsStamm.Relations.Add(myDataRelation)

            ugrPreise.SetDataBinding(dsStamm, "Vor5Holzpreise")

            'Einheit Zu/Abschlag in der Vorkalkulation
            strsql = " SELECT Def1ZuAbschlagEH.IDZuAb, Def1ZuAbschlagEH." & strSprache & " AS Abschlagstyp, Def1Gueteklassen.Guete, DefM5EinheitAbschlag." & strSprache & " AS EHAbschlag, Def1ZuAbschlagEH.GueteID, Def1ZuAbschlagEH.EHAbschlagID FROM DefM5EinheitAbschlag RIGHT JOIN (Def1Gueteklassen RIGHT JOIN Def1ZuAbschlagEH ON Def1Gueteklassen.IDGuete = Def1ZuAbschlagEH.GueteID) ON DefM5EinheitAbschlag.IDEHAbschlag = Def1ZuAbschlagEH.EHAbschlagID ORDER BY Def1ZuAbschlagEH.IDZuAb"

            ' The nested RIGHT JOINs keep every Def1ZuAbschlagEH row. Guete and EHAbschlag stay
            ' empty when no grade or unit matches.
            daEHZuAbschlag = New OleDbDataAdapter(strsql, DBConnection1)
            dcbEHZuAbschlag = New OleDbCommandBuilder(daEHZuAbschlag)
            daEHZuAbschlag.Fill(dsStamm, "Def1ZuAbschlagEH")

            uddEHZuAb.DataSource = dsStamm.Tables("Def1ZuAbschlagEH")
            uddEHZuAb.ValueMember = "IDZuAb"
            uddEHZuAb.DisplayMember = "Abschlagstyp"

            'HKSKlasse Grid
            strsql = " SELECT IDHKSKL, HKSKlName,DmmRinde, VonDm_cm, BisDm_cm FROM Def1KlasseHKS ORDER BY IDHKSKL "

            ' One class table serves both the price grid dropdown uddHKSKLasse and the combo
            ' ucbHKSB.
            daHKSKlasse = New OleDbDataAdapter(strsql, DBConnection1)
            dcbHKSKlasse = New OleDbCommandBuilder(daHKSKlasse)

            daHKSKlasse.Fill(dsStamm, "Def1KlasseHKS")

            uddHKSKLasse.DataSource = dsStamm.Tables("Def1KlasseHKS")
            uddHKSKLasse.ValueMember = "IDHKSKl"
            uddHKSKLasse.DisplayMember = "HKSKlName"

            ucbHKSB.DataSource = dsStamm.Tables("Def1KlasseHKS")
            ucbHKSB.ValueMember = "IDHKSKl"
            ucbHKSB.DisplayMember = "HKSKlName"

            'Maßeinheit Erlöse
            strsql = " SELECT IDEHErloes, " & strSprache & " AS EHErlöse, Standard FROM DefM5EinheitErloes ORDER BY IDEHErloes "

            daM5EHErl = New OleDbDataAdapter(strsql, DBConnection1)
            dcbM5EHErl = New OleDbCommandBuilder(daM5EHErl)

            daM5EHErl.Fill(dsStamm, "DefM5EinheitErloes")

            uddM5EHErl.DataSource = dsStamm.Tables("DefM5EinheitErloes")
            uddM5EHErl.ValueMember = "IDEHErloes"
            uddM5EHErl.DisplayMember = "EHErlöse"


            strsql = " SELECT IDGuete, Guete, IDHKSSO, BHDmin_cmmR AS minBHD, Standard AS Def, " & strSprache & " AS Bemerkung FROM Def1Gueteklassen " _
            & " ORDER BY IDGuete "


            ' daucbGut and dcbGut are reassigned here to a query without the IDGuete > 0 filter.
            ' From this point on they no longer refer to the grade adapter used for the twelve
            ' combos above. Def1GueteklassenPr therefore holds all grades, and the request for
            ' "Def1GueteklassenPR" still finds it because the table name lookup ignores case.
            daucbGut = New OleDbDataAdapter(strsql, DBConnection1)
            dcbGut = New OleDbCommandBuilder(daucbGut)
            daucbGut.Fill(dsStamm, "Def1GueteklassenPr")

            uddprGut.DataSource = dsStamm.Tables("Def1GueteklassenPR")
            uddprGut.ValueMember = "IDGuete"
            uddprGut.DisplayMember = "Guete"


            tbctrlsorti.Enabled = False

            'zweite beide Grid von Sortimente und Preise unsichtbar-Andere Analysetypen ,
            'Verfahren -erster Unterpunkt Einheit Stückholz Grid
            strsql = "SELECT IDEHStueck AS ID, " & strSprache & " AS Einheit, Standard FROM DefM6EinheitStueck " & strStandardSort

            ' This and the following lookup adapters get no command builder and no stored
            ' commands, so their tables only fill lists. The sort order comes from
            ' strStandardSort, which is appended right after the table name.
            daDefM6EinheitStueck = New OleDbDataAdapter(strsql, DBConnection1)
            daDefM6EinheitStueck.Fill(dsStamm, "DefM6EinheitStueck")

            uddEinheitStueck.DataSource = dsStamm.Tables("DefM6EinheitStueck")
            uddEinheitStueck.DisplayMember = "Einheit"
            uddEinheitStueck.ValueMember = "ID"

            ucbStEh.DataSource = dsStamm.Tables("DefM6EinheitStueck")
            ucbStEh.ValueMember = "ID"
            ucbStEh.DisplayMember = "Einheit"

            'Steuern
            strsql = "SELECT IDMWST AS ID, Prozentsatz, Standard FROM Def1MWSTSatz " & strStandardSort

            ' The tax rate lists display the Prozentsatz value but return the ID.
            daMwSt = New OleDbDataAdapter(strsql, DBConnection1)
            daMwSt.Fill(dsStamm, "Def1MWSTSatz")

            uddMwSt.DataSource = dsStamm.Tables("Def1MWSTSatz")
            uddMwSt.DisplayMember = "Prozentsatz"
            uddMwSt.ValueMember = "ID"

            ucbStMwSt.DataSource = dsStamm.Tables("Def1MWSTSatz")
            ucbStMwSt.ValueMember = "ID"
            ucbStMwSt.DisplayMember = "Prozentsatz"


            'Einheitsbezug
            strsql = "SELECT IDEHBezug AS ID, " & strSprache & " AS EinheitBezug, Standard FROM DefM6EinheitBezug " & strStandardSort

            daEinheitBezug = New OleDbDataAdapter(strsql, DBConnection1)

            daEinheitBezug.Fill(dsStamm, "DefM6EinheitBezug")

            uddEinheitBezug.DataSource = dsStamm.Tables("DefM6EinheitBezug")
            uddEinheitBezug.DisplayMember = "EinheitBezug"
            uddEinheitBezug.ValueMember = "ID"

            '2.Anderer Unterpunkt  Grid Vorkalkulation -Standardsortimente, Standardhkssorten, Güteklassenabschläge, Sϋlen.
            strsql = "SELECT IDHKSSO AS ID, " & strSprache & " AS HKSSorte, Def, Standard, ZugBezGrID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm " & _
                            " FROM DefM4HKSSorte " & strStandardSort


            'Standard-Sortimente-
            '------------------------
            daHKSSorte = New OleDbDataAdapter(strsql, DBConnection1)

            daHKSSorte.Fill(dsStamm, "DefM4HKSSort")

            uddHKSSorte.DataSource = dsStamm.Tables("DefM4HKSSort")
            uddHKSSorte.DisplayMember = "HKSSorte"
            uddHKSSorte.ValueMember = "ID"

            'Verfahren im Kapitel 6
            'Vor6_Verfahren
            strsql = "SELECT Datum, IDVerfahren, " & _
                    " Verfahrensname, Bemerkung, IDHerkunft FROM Vor6Verfahren " & _
                    " ORDER BY IDVerfahren "

            ' Vor6Verfahren and Vor6Teilarbeit are the editable parent and child of the procedure
            ' section. They are linked by IDHerkunft plus IDVerfahren, and the child orders its
            ' rows further by IDTeilarbeit.
            daVor6Verfahren = New OleDbDataAdapter(strsql, DBConnection1)
            daVor6Verfahren.MissingSchemaAction = MissingSchemaAction.AddWithKey

            dcbVor6Verfahren = New OleDbCommandBuilder(daVor6Verfahren)
            daVor6Verfahren.InsertCommand = dcbVor6Verfahren.GetInsertCommand()
            daVor6Verfahren.DeleteCommand = dcbVor6Verfahren.GetDeleteCommand()
            daVor6Verfahren.UpdateCommand = dcbVor6Verfahren.GetUpdateCommand()
            daVor6Verfahren.InsertCommand.Connection = DBConnection1
            daVor6Verfahren.DeleteCommand.Connection = DBConnection1
            daVor6Verfahren.UpdateCommand.Connection = DBConnection1

            daVor6Verfahren.Fill(dsStamm, "Vor6Verfahren")

            ' Vor6Teilarbeit carries every setting of one work step in a single row. The column
            ' groups prefixed EST, Seil, Stck and Zeit are all loaded and written back together by
            ' the stored commands, whatever the row's LohnformID.
            strsql = "SELECT IDHerkunft, IDVerfahren, IDTeilarbeit, TeilarbeitArtID, LohnformID, " & _
            "EinsatzID, Flaechenanteil_pz, BegrenzungsartID, Begrenzung, BaID, LNK_pz, Rotte, " & _
            "UnternehmerZu_pz, MwSt, MwSt_pz, ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh, " & _
            "ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, ESTSeilGfaktMS_CtMin, " & _
            "ESTSeilZeitgrad_pz, SeilZeitMietsatz_EURMAS, ZeitStckMaschineID, ZeitStckBezugID, " & _
            "ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ESTSockellohn_EURh, ESTZuschlagA_pz, " & _
            "ESTVorliefEntfIL_m, ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell, " & _
            "ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, " & _
            "ESTZuschlagSth_pz, SeilTarifID, SeilRueckEntf, SeilKorrFakt, SeilZuschlagAodArb, " & _
            "SeilZuschlagBodMS, StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, StckSachkosten, " & _
            "StckDauer_h, ZeitFASproMAS, ZeitTarifID, ZeitEinheitID, ZeitAnzahl, " & _
            "ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, ZeitESTLohn_EURh, " & _
            "ZeitESTMSSatz_EURh, ZeitSonstKosten_EUR" & _
            " FROM Vor6Teilarbeit" & _
            " ORDER BY IDHerkunft, IDVerfahren, IDTeilarbeit"

            daVor6Teilarbeit = New OleDbDataAdapter(strsql, DBConnection1)
            daVor6Teilarbeit.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbVor6Teilarbeit = New OleDbCommandBuilder(daVor6Teilarbeit)
            daVor6Teilarbeit.InsertCommand = dcbVor6Teilarbeit.GetInsertCommand()
            daVor6Teilarbeit.DeleteCommand = dcbVor6Teilarbeit.GetDeleteCommand()
            daVor6Teilarbeit.UpdateCommand = dcbVor6Teilarbeit.GetUpdateCommand()
            daVor6Teilarbeit.InsertCommand.Connection = DBConnection1
            daVor6Teilarbeit.DeleteCommand.Connection = DBConnection1
            daVor6Teilarbeit.UpdateCommand.Connection = DBConnection1

            daVor6Teilarbeit.Fill(dsStamm, "Vor6Teilarbeit")

            'Ok Relation/naja nicht mal die Standard-Sortimente können aktualisiert werden, obwohl dabei nix verändert wurde.
            parentCol(0) = dsStamm.Tables("Vor6Verfahren").Columns("IDHerkunft")
            parentCol(1) = dsStamm.Tables("Vor6Verfahren").Columns("IDVerfahren")

            childCol(0) = dsStamm.Tables("Vor6Teilarbeit").Columns("IDHerkunft")
            childCol(1) = dsStamm.Tables("Vor6Teilarbeit").Columns("IDVerfahren")

            myDataRelation = New DataRelation("VerfahrenTeilarbeit", parentCol, childCol)
            dsStamm.Relations.Add(myDataRelation)

            ' ugrTA binds through the relation path on the same DataSet, so it shows only the
            ' Teilarbeit rows of the Verfahren row that is active in ugrVerf.
            ugrVerf.SetDataBinding(dsStamm, "Vor6Verfahren")
            ugrTA.SetDataBinding(dsStamm, "Vor6Verfahren.VerfahrenTeilarbeit")

            'Lohnform Art

            strsql = "SELECT IDLohn AS ID, " & strSprache & " AS Lohnform, Standard FROM DefM6Lohnform " & strStandardSort


            daLohnform = New OleDbDataAdapter(strsql, DBConnection1)

            daLohnform.Fill(dsStamm, "DefM6Lohnform")

            uddLohnform.DataSource = dsStamm.Tables("DefM6Lohnform")
            uddLohnform.DisplayMember = "Lohnform"
            uddLohnform.ValueMember = "ID"

            ucbLohnform.DataSource = dsStamm.Tables("DefM6Lohnform")
            ucbLohnform.ValueMember = "ID"
            ucbLohnform.DisplayMember = "Lohnform"


            ''--------
            ''Einheit Zeiten
            strsql = "SELECT IDEHZeitPK, IDMotormanuell, IDEHZeit, Leistung, " & strSprache & " AS Einheit FROM DefM6EinheitZeit ORDER BY IDMotormanuell, IDEHZeit "

            ' The value member is IDEHZeitPK, not IDEHZeit. Rows sort by IDMotormanuell first, so
            ' the units for each IDMotormanuell value are grouped together.
            daDefM6EinheitZeit = New OleDbDataAdapter(strsql, DBConnection1)
            daDefM6EinheitZeit.Fill(dsStamm, "DefM6EinheitZeit")
            uddEinheitZeit.DataSource = dsStamm.Tables("DefM6EinheitZeit")
            uddEinheitZeit.ValueMember = "IDEHZeitPK"
            uddEinheitZeit.DisplayMember = "Einheit"

            ucbLEH.DataSource = dsStamm.Tables("DefM6EinheitZeit")
            ucbLEH.ValueMember = "IDEHZeitPK"
            ucbLEH.DisplayMember = "Einheit"


            'Maschine
            strsql = "SELECT IDMasch, Datum, MaschName, Mietsatz, FaellenAufarbeiten, Ruecken, Entrinden, Regie, Unternehmer, HerkunftID FROM Def1Maschine ORDER BY MaschName"

            daDef1Maschine = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1Maschine.Fill(dsStamm, "Def1Maschine")
            ' ucbZTMietsatz uses Mietsatz as both value and display, so it yields the rate itself,
            ' and machines with equal rates show the same entry several times. The other three
            ' machine lists return IDMasch and show MaschName.
            ucbZTMietsatz.DataSource = dsStamm.Tables("Def1Maschine")
            ucbZTMietsatz.ValueMember = "Mietsatz"
            ucbZTMietsatz.DisplayMember = "Mietsatz"

            ucbMasch.DataSource = dsStamm.Tables("Def1Maschine")
            ucbMasch.ValueMember = "IDMasch"
            ucbMasch.DisplayMember = "MaschName"

            ucbStMasch.DataSource = dsStamm.Tables("Def1Maschine")
            ucbStMasch.ValueMember = "IDMasch"
            ucbStMasch.DisplayMember = "MaschName"

            uddMasch.DataSource = dsStamm.Tables("Def1Maschine")
            uddMasch.ValueMember = "IDMasch"
            uddMasch.DisplayMember = "MaschName"

            'Begrenzungsart

            strsql = "SELECT IDBGArt AS ID, " & strSprache & " AS Begrenzungsart, Standard FROM DefM6Begrenzungsart " & strStandardSort

            daBegrenzungsart = New OleDbDataAdapter(strsql, DBConnection1)
            daBegrenzungsart.Fill(dsStamm, "DefM6Begrenzungsart")

            uddBegrenzungsart.DataSource = dsStamm.Tables("DefM6Begrenzungsart")
            uddBegrenzungsart.DisplayMember = "Begrenzungsart"
            uddBegrenzungsart.ValueMember = "ID"

            ucbBegr.DataSource = dsStamm.Tables("DefM6Begrenzungsart")
            ucbBegr.ValueMember = "ID"
            ucbBegr.DisplayMember = "Begrenzungsart"

            'Tarif Seillinie
            strsql = "SELECT IDTarifSL AS ID, " & strSprache & " AS Tarif FROM Def1TarifSeillinie" & _
                " ORDER BY IDTarifSL"


            daTarifSeillinie = New OleDbDataAdapter(strsql, DBConnection1)
            daTarifSeillinie.Fill(dsStamm, "Def1TarifSeillinie")

            uddTarifSeillinie.DataSource = dsStamm.Tables("Def1TarifSeillinie")
            uddTarifSeillinie.DisplayMember = "Tarif"
            uddTarifSeillinie.ValueMember = "ID"

            ucbTarif.DataSource = dsStamm.Tables("Def1TarifSeillinie")
            ucbTarif.ValueMember = "ID"
            ucbTarif.DisplayMember = "Tarif"

            'HE Klasse

            strsql = "SELECT IDESTKl AS ID, ESTKlName, VonDm_cmoR, BisDm_cmoR FROM DefM6KlasseEST" & _
                    " ORDER BY DefM6KlasseEST.IDESTKl"

            daDefM6KlasseEST = New OleDbDataAdapter(strsql, DBConnection1)
            daDefM6KlasseEST.Fill(dsStamm, "DefM6KlasseEST")

            ucbHeKlasse.DataSource = dsStamm.Tables("DefM6KlasseEST")
            ucbHeKlasse.ValueMember = "ID"
            ucbHeKlasse.DisplayMember = "ESTKlName"

            uddKlasseEST.DataSource = dsStamm.Tables("DefM6KlasseEST")
            uddKlasseEST.ValueMember = "ID"
            uddKlasseEST.DisplayMember = "ESTKlName"


            'Baumart

            strsql = "SELECT IDBA, " & strSprache & " AS Baumart FROM Def1BaZuordnung ORDER BY IDBA"

            daDef1BaZu = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1BaZu.Fill(dsStamm, "Def1BaZuordnungall")

            ucbBauB.DataSource = dsStamm.Tables("Def1BaZuordnungall")
            ucbBauB.ValueMember = "IDBA"
            ucbBauB.DisplayMember = "Baumart"

            uddBaAll.DataSource = dsStamm.Tables("Def1BaZuordnungall")
            uddBaAll.ValueMember = "IDBA"
            uddBaAll.DisplayMember = "Baumart"


            'Standardlohn pro Stunde
            strsql = "SELECT IDStdLohn, StdLohn, " & strSprache & " AS Bezeichnung FROM Def1LohnStunde ORDER BY IDStdLohn"

            ' The hourly wage lists display the StdLohn amount, while their value is IDStdLohn.
            daDef1Lohnstunde = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1Lohnstunde.Fill(dsStamm, "Def1LohnStunde")

            ucbLohn.DataSource = dsStamm.Tables("Def1LohnStunde")
            ucbLohn.ValueMember = "IDStdLohn"
            ucbLohn.DisplayMember = "StdLohn"

            ucbLohnEST.DataSource = dsStamm.Tables("Def1LohnStunde")
            ucbLohnEST.ValueMember = "IDStdLohn"
            ucbLohnEST.DisplayMember = "StdLohn"

            uddLohnStd.DataSource = dsStamm.Tables("Def1LohnStunde")
            uddLohnStd.ValueMember = "IDStdLohn"
            uddLohnStd.DisplayMember = "StdLohn"


            'Tarifliste Stückholzernte (Einheitenlängen)

            strsql = "SELECT Def1TarifStueck.IDTarifNr, Def1TarifStueck.Datum, Def1TarifStueck.TarifName, Def1TarifStueck.EinheitBezugID, DefM6EinheitBezug." & strSprache & " AS BezugEinheit, Def1TarifStueck.EinheitStueckID, DefM6EinheitStueck." & strSprache & " AS StEinheit, Def1TarifStueck.MwSt, Def1TarifStueck.MwSt_pz, Def1TarifStueck.Bemerkung, Def1TarifStueck.HerkunftID, Def1Forstamt.ForstamtName FROM Def1Forstamt INNER JOIN (DefM6EinheitBezug INNER JOIN (DefM6EinheitStueck INNER JOIN Def1TarifStueck ON DefM6EinheitStueck.IDEHStueck = Def1TarifStueck.EinheitStueckID) ON DefM6EinheitBezug.IDEHBezug = Def1TarifStueck.EinheitBezugID) ON Def1Forstamt.IDHerkunft = Def1TarifStueck.HerkunftID ORDER BY Def1TarifStueck.IDTarifNr, Def1TarifStueck.HerkunftID"

            ' The INNER JOINs drop any tariff whose EinheitBezugID, EinheitStueckID or HerkunftID
            ' has no match in its lookup table, so such a tariff is missing from ucbStTarif and
            ' uddTarifStueck. The unit names come from the columns named by strSprache.
            daDef1TarifStueckAusw = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1TarifStueckAusw.Fill(dsStamm, "Def1TarifStueckAusw")

            ucbStTarif.DataSource = dsStamm.Tables("Def1TarifStueckAusw")
            ucbStTarif.ValueMember = "IDTarifNr"
            ucbStTarif.DisplayMember = "TarifName"

            uddTarifStueck.DataSource = dsStamm.Tables("Def1TarifStueckAusw")
            uddTarifStueck.ValueMember = "IDTarifNr"
            uddTarifStueck.DisplayMember = "TarifName"

            strsql = "SELECT Def1TarifStueckWert.IDTarifNr, " & _
                    "Def1TarifStueckWert.BezugVon, Def1TarifStueckWert.BezugBis, Def1TarifStueckWert.LohnKosten, " & _
                    "Def1TarifStueckWert.Sachkosten, Def1TarifStueckWert.HerkunftID, " & _
                    "Def1Forstamt.ForstamtName" & _
                    " FROM Def1Forstamt INNER JOIN Def1TarifStueckWert ON Def1Forstamt.IDHerkunft = Def1TarifStueckWert.HerkunftID" & _
                    " ORDER BY Def1TarifStueckWert.IDTarifNr, Def1TarifStueckWert.HerkunftID"

            ' ucbStLK lists the LohnKosten amounts as both value and display, with one entry per
            ' tariff value row across all tariffs.
            daDef1TarifStueckWertAusw = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1TarifStueckWertAusw.Fill(dsStamm, "Def1TarifStueckWertAusw")

            ucbStLK.DataSource = dsStamm.Tables("Def1TarifStueckWertAusw")

            ucbStLK.ValueMember = "LohnKosten"
            ucbStLK.DisplayMember = "LohnKosten"

            'Tarif ZeitTarifListe


            strsql = "SELECT  Def1TarifZeit.IDTarifNr, Def1TarifZeit.Datum, Def1TarifZeit.TarifName, " & _
                "Def1TarifZeit.MotormanuellID, " & _
                " Def1TarifZeit.EinheitBezugID, DefM6EinheitBezug." & strSprache & " AS BezugEinheit, Def1TarifZeit.EinheitZeitID, DefM6EinheitZeit." & strSprache & " AS StEinheit, Def1TarifZeit.Bemerkung, Def1TarifZeit.HerkunftID, Def1Forstamt.ForstamtName" & _
                " FROM Def1Forstamt INNER JOIN (DefM6EinheitBezug INNER JOIN (Def1TarifZeit LEFT JOIN DefM6EinheitZeit ON Def1TarifZeit.EinheitZeitID = DefM6EinheitZeit.IDEHZeitPK)" & _
                " ON DefM6EinheitBezug.IDEHBezug = Def1TarifZeit.EinheitBezugID) ON Def1Forstamt.IDHerkunft = Def1TarifZeit.HerkunftID" & _
                " ORDER BY Def1TarifZeit.IDTarifNr "


            ' Here the time unit is joined with a LEFT JOIN, so a tariff without a matching
            ' DefM6EinheitZeit row still appears, with an empty StEinheit. The Bezug unit and the
            ' Forstamt remain inner joins. ucbLZ returns TarifName, not IDTarifNr.
            daDef1TarifZeitAusw = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1TarifZeitAusw.Fill(dsStamm, "Def1TarifZeitAusw")

            ucbLZ.DataSource = dsStamm.Tables("Def1TarifZeitAusw")
            ucbLZ.ValueMember = "TarifName"
            ucbLZ.DisplayMember = "TarifName"

            'Forstamt C und Tarif ID rausgenommen/ veränderte Werte

            strsql = "SELECT Def1TarifZeitWert.IDTarifNr, " & _
                     "Def1TarifZeitWert.BezugVon, Def1TarifZeitWert.BezugBis, Def1TarifZeitWert.WertLeistungMaschine, " & _
                     "Def1TarifZeitWert.WertArbeiter, Def1TarifZeitWert.WertMSaege, Def1TarifZeitWert.HerkunftID, " & _
                     "Def1Forstamt.ForstamtName" & _
                     " FROM Def1Forstamt INNER JOIN Def1TarifZeitWert ON Def1Forstamt.IDHerkunft = Def1TarifZeitWert.HerkunftID" & _
                     " ORDER BY Def1TarifZeitWert.IDTarifNr, Def1TarifZeitWert.BezugVon, Def1TarifZeitWert.BezugBis "


            ' ucbAnzahl and ucbArbeiter share this table, and each returns the raw value of its
            ' own column, WertLeistungMaschine or WertArbeiter. Neither combo sets
            ' SyncWithCurrencyManager.
            daDef1TarifZeitWertAusw = New OleDbDataAdapter(strsql, DBConnection1)
            daDef1TarifZeitWertAusw.Fill(dsStamm, "Def1TarifZeitWertAusw")

            ucbAnzahl.DataSource = dsStamm.Tables("Def1TarifZeitWertAusw")
            ucbAnzahl.ValueMember = "WertLeistungMaschine"
            ucbAnzahl.DisplayMember = "WertLeistungMaschine"

            ucbArbeiter.DataSource = dsStamm.Tables("Def1TarifZeitWertAusw")
            ucbArbeiter.ValueMember = "WertArbeiter"
            ucbArbeiter.DisplayMember = "WertArbeiter"


            'Teilarbeit
            strsql = "SELECT IDTA AS ID, " & strSprache & " AS Teilarbeit, Motormanuell, FaellenAufarbeiten, Ruecken, Entrinden, EST, Energieholz FROM Def1Teilarbeit ORDER BY IDTA"

            daTeilarbeit = New OleDbDataAdapter(strsql, DBConnection1)
            daTeilarbeit.Fill(dsStamm, "Def1Teilarbeit")

            uddTeilarbeit.DataSource = dsStamm.Tables("Def1Teilarbeit")
            uddTeilarbeit.DisplayMember = "Teilarbeit"
            uddTeilarbeit.ValueMember = "ID"

            ucbTA.DataSource = dsStamm.Tables("Def1Teilarbeit")
            ucbTA.ValueMember = "ID"
            ucbTA.DisplayMember = "Teilarbeit"

            ' Activating the first row gives ucbTA a starting selection in IDTA order.
            If ucbTA.Rows.Count > 0 Then
                ucbTA.ActiveRow = ucbTA.Rows(0)
            End If

            'Einsatzart
            strsql = "SELECT IDEinart AS ID, " & strSprache & " AS Einsatzart, Standard FROM DefM6Einsatzart " & strStandardSort


            daEinsatzart = New OleDbDataAdapter(strsql, DBConnection1)
            daEinsatzart.Fill(dsStamm, "DefM6Einsatzart")

            uddEinsatzart.DataSource = dsStamm.Tables("DefM6Einsatzart")
            uddEinsatzart.DisplayMember = "Einsatzart"
            uddEinsatzart.ValueMember = "ID"

            ucbEinsatz.DataSource = dsStamm.Tables("DefM6Einsatzart")
            ucbEinsatz.ValueMember = "ID"
            ucbEinsatz.DisplayMember = "Einsatzart"
            ' intEinsatz takes the first Einsatzart ID in strStandardSort order. The Object cell
            ' value is converted implicitly, so a DBNull ID would throw and end the load in the
            ' Catch. When the table is empty, intEinsatz keeps its previous value.
            If ucbEinsatz.Rows.Count > 0 Then
                ucbEinsatz.ActiveRow = ucbEinsatz.Rows(0)
                intEinsatz = ucbEinsatz.Rows(0).Cells("ID").Value
            End If

            If ucbLZ.Rows.Count > 0 Then
                ucbLZ.ActiveRow = ucbLZ.Rows(0)
            End If

            If ucbStLK.Rows.Count > 0 Then
                ucbStLK.ActiveRow = ucbStLK.Rows(0)
            End If

            ' ugrVerf must get its active row before ugrTA is read, because ugrTA's rows follow
            ' the active Verfahren through the relation. intVerfHerkunft and intVerf hold the two
            ' key parts of that Verfahren.
            If ugrVerf.Rows.Count > 0 Then
                ugrVerf.ActiveRow = ugrVerf.Rows(0)
                intVerfHerkunft = ugrVerf.ActiveRow.Cells("IDHerkunft").Value
                intVerf = ugrVerf.ActiveRow.Cells("IDVerfahren").Value


            End If
            ' If there is at least one Teilarbeit under the first Verfahren, intTA takes its
            ' IDTeilarbeit and fillTA runs. Otherwise intArbID is set to 1 and clearTA runs
            ' instead.
            If ugrTA.Rows.Count > 0 Then
                ugrTA.ActiveRow = ugrTA.Rows(0)
                intTA = ugrTA.ActiveRow.Cells("IDTeilarbeit").Value

                ' Änderung 2, 04.06.2006
                fillTA()
            Else
                intArbID = 1
                clearTA()
            End If


#End Region
        Catch ex As Exception
            ' Any exception from the steps above lands here and its message is shown in a box. The
            ' form still opens: every table and binding made before the failure is in place, and
            ' the later ones are not set up.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

End Class
