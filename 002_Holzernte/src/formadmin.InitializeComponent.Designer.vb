Partial Class formadmin
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELStaat", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STKEY")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STAAT")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Staat", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStaat", -1, "uddELDATStaat")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Staat")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DerbholzZopf_cmmR")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StaatNr")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout1 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand65 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn225 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn226 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64bis As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand66 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("EL_Bundesland", -1)
        Dim UltraGridColumn74bis As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BLKEY")
        Dim UltraGridColumn75bis As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BUNDESLAND")
        Dim Appearance64quat As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand67 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("EL_Bundesland", -1)
        Dim UltraGridColumn229 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBL")
        Dim UltraGridColumn230 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bundesland")
        Dim UltraGridColumn238 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WestOst")
        Dim UltraGridColumn241 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kurz")
        Dim UltraGridColumn242 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELBLKEY", -1, "uddELDATBL")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout3 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand71 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn243 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn244 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand73 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Staat", -1)
        Dim UltraGridColumn245 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStaat")
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tbctrladmin = New System.Windows.Forms.TabControl
        Me.tbpgStaat = New System.Windows.Forms.TabPage
        Me.uddELDATStaat = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgStaat = New System.Windows.Forms.Button
        Me.btnExceltbpgStaat = New System.Windows.Forms.Button
        Me.ugrStaat = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgBL = New System.Windows.Forms.TabPage
        Me.uddELDATBL = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgBL = New System.Windows.Forms.Button
        Me.btnExceltbpgBL = New System.Windows.Forms.Button
        Me.ugrBL = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgLandSpez = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgLS = New System.Windows.Forms.Button
        Me.btnExceltbpgLS = New System.Windows.Forms.Button
        Me.uddStaat = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddBL = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.ugrLaenderSpez = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgGuete = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgGeute = New System.Windows.Forms.Button
        Me.btnExceltbpbGuete = New System.Windows.Forms.Button
        Me.uddGQual = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgGuete = New System.Windows.Forms.Button
        Me.btnExceltbpgGuete = New System.Windows.Forms.Button
        Me.ugrGuete = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.uddELGuete = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddHKSSorte = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.tbpgAbschlag = New System.Windows.Forms.TabPage
        Me.ugrAbschlag = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.uddGuete = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgAbschlag = New System.Windows.Forms.Button
        Me.btnExceltbpgAbschlag = New System.Windows.Forms.Button
        Me.uddEHAbschlag = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.tbpgKoll = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgKoll = New System.Windows.Forms.Button
        Me.btnExceltbpgKoll = New System.Windows.Forms.Button
        Me.ugrKoll = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgHKS = New System.Windows.Forms.TabPage
        Me.uddELSTKL = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgHKS = New System.Windows.Forms.Button
        Me.btnExceltbpgHKS = New System.Windows.Forms.Button
        Me.ugrHKS = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgZahlbed = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgZahlbed = New System.Windows.Forms.Button
        Me.btnExceltbpgZahlbed = New System.Windows.Forms.Button
        Me.ugrZahlbed = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgMWST = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgMWST = New System.Windows.Forms.Button
        Me.btnExceltbpgMWST = New System.Windows.Forms.Button
        Me.ugrMWSTSatz = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgUmrech = New System.Windows.Forms.TabPage
        Me.uddEHMenge = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgUmrechn = New System.Windows.Forms.Button
        Me.btnExceltbpgUmrechn = New System.Windows.Forms.Button
        Me.ugrUmrechn = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgBenutz = New System.Windows.Forms.TabPage
        Me.utxtpass = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnPrinttbpgBenutz = New System.Windows.Forms.Button
        Me.btnExceltbpgBenutz = New System.Windows.Forms.Button
        Me.uddUGRP = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.ugrBenutz = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgTarSeil = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgTSL = New System.Windows.Forms.Button
        Me.btnExceltbpgTSL = New System.Windows.Forms.Button
        Me.ugrTarifSeillinie = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgTarifSt = New System.Windows.Forms.TabPage
        Me.uddEinheitStueck = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddEinheitBezug = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddMwST = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnExceltbpgStk = New System.Windows.Forms.Button
        Me.btnPrinttbpgStk = New System.Windows.Forms.Button
        Me.ugrStk = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgTarifZeit = New System.Windows.Forms.TabPage
        Me.uddSortiment = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddEinheitZeit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnExceltbpgZeit = New System.Windows.Forms.Button
        Me.btnPrinttbpgZeit = New System.Windows.Forms.Button
        Me.ugrZeit = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgKSV = New System.Windows.Forms.TabPage
        Me.btnExceltbpgKSV = New System.Windows.Forms.Button
        Me.btnPrinttbpgKSV = New System.Windows.Forms.Button
        Me.ugrKSV = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgKSVZu = New System.Windows.Forms.TabPage
        Me.btnExceltbpgKSVZusatz = New System.Windows.Forms.Button
        Me.btnPrinttbpgKSVZusatz = New System.Windows.Forms.Button
        Me.ugrKSVZusatz = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgMGV = New System.Windows.Forms.TabPage
        Me.btnExceltbpgMGV = New System.Windows.Forms.Button
        Me.btnPrinttbpgMGV = New System.Windows.Forms.Button
        Me.ugrMGV = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgMGVSt = New System.Windows.Forms.TabPage
        Me.btnExceltbpgMGVStufe = New System.Windows.Forms.Button
        Me.btnPrinttbpgMGVStufe = New System.Windows.Forms.Button
        Me.ugrMGVStufe = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgWIND = New System.Windows.Forms.TabPage
        Me.btnExceltbpgWIND = New System.Windows.Forms.Button
        Me.btnPrinttbpgWIND = New System.Windows.Forms.Button
        Me.ugrWIND = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgWINDSt = New System.Windows.Forms.TabPage
        Me.btnExceltbpgWINDStufe = New System.Windows.Forms.Button
        Me.btnPrintbpgWINDStufe = New System.Windows.Forms.Button
        Me.ugrWINDStufe = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgWV = New System.Windows.Forms.TabPage
        Me.btnExceltbpgWV = New System.Windows.Forms.Button
        Me.ugrWV = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.btnPrinttbpgWV = New System.Windows.Forms.Button
        Me.tbpgWVSt = New System.Windows.Forms.TabPage
        Me.btnExceltbpgWVStufe = New System.Windows.Forms.Button
        Me.btnPrinttbpgWVStufe = New System.Windows.Forms.Button
        Me.ugrWVStufe = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgLHTarif = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgLHTarif = New System.Windows.Forms.Button
        Me.btnExceltbpgLHTarif = New System.Windows.Forms.Button
        Me.uddEinheitLohn = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.ugrLohnTarif = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgLHStd = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgLohnStd = New System.Windows.Forms.Button
        Me.btnExceltbpgLohnStd = New System.Windows.Forms.Button
        Me.ugrLohnStunde = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgBaumzu = New System.Windows.Forms.TabPage
        Me.uddELDATBA = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgBaumzu = New System.Windows.Forms.Button
        Me.btnExceltbpgBaumzu = New System.Windows.Forms.Button
        Me.ugrBaumzu = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.uddRinde = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddHoehenstufe = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddAstDurchmesser = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddNvDerbholz = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddAufarbeitungszopf = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddSchaftform = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddFormigkeit = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddEholz = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddmRdmBHD = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddGewicht = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddEST2 = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddEST1 = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddBHDKurve = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddHoehenkurve = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddBDAT = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.uddBaGrNbLb = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.tbpgMasch = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgMasch = New System.Windows.Forms.Button
        Me.btnExceltbpgMasch = New System.Windows.Forms.Button
        Me.uddForstamt = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.ugrMasch = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgTeilarbeit = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgTeilarbeit = New System.Windows.Forms.Button
        Me.btnExceltbpgTeilarbeit = New System.Windows.Forms.Button
        Me.ugrTeilarbeit = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgMess = New System.Windows.Forms.TabPage
        Me.uddHKSKlasse = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.btnPrinttbpgMess = New System.Windows.Forms.Button
        Me.btnExceltbpgMess = New System.Windows.Forms.Button
        Me.uddMess = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.ugrMess = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpgLHNeben = New System.Windows.Forms.TabPage
        Me.btnPrinttbpgLHNK = New System.Windows.Forms.Button
        Me.btnExceltbpgLHNK = New System.Windows.Forms.Button
        Me.ugrLohnNK = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tabBiomassKompBA = New System.Windows.Forms.TabPage
        Me.dgvDefBiomassKompBA = New System.Windows.Forms.DataGridView
        Me.tabBiomassKoef = New System.Windows.Forms.TabPage
        Me.dgvDefBiomassKompKoef = New System.Windows.Forms.DataGridView
        Me.tabDefStoffgehaltBA = New System.Windows.Forms.TabPage
        Me.dgvDefStoffgehaltBA = New System.Windows.Forms.DataGridView
        Me.tabStoffgehaltKoef = New System.Windows.Forms.TabPage
        Me.dgvDefStoffgehaltKoef = New System.Windows.Forms.DataGridView
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.btnZurtbctrladmin = New System.Windows.Forms.Button
        Me.DbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.UltraDropDown1 = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.UltraGridExcelExporter2 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbctrladmin.SuspendLayout()
        Me.tbpgStaat.SuspendLayout()
        CType(Me.uddELDATStaat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrStaat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgBL.SuspendLayout()
        CType(Me.uddELDATBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgLandSpez.SuspendLayout()
        CType(Me.uddStaat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrLaenderSpez, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgGuete.SuspendLayout()
        CType(Me.uddGQual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrGuete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddELGuete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddHKSSorte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgAbschlag.SuspendLayout()
        CType(Me.ugrAbschlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddGuete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEHAbschlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgKoll.SuspendLayout()
        CType(Me.ugrKoll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgHKS.SuspendLayout()
        CType(Me.uddELSTKL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrHKS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgZahlbed.SuspendLayout()
        CType(Me.ugrZahlbed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgMWST.SuspendLayout()
        CType(Me.ugrMWSTSatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgUmrech.SuspendLayout()
        CType(Me.uddEHMenge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrUmrechn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgBenutz.SuspendLayout()
        CType(Me.utxtpass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddUGRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrBenutz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgTarSeil.SuspendLayout()
        CType(Me.ugrTarifSeillinie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgTarifSt.SuspendLayout()
        CType(Me.uddEinheitStueck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEinheitBezug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddMwST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrStk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgTarifZeit.SuspendLayout()
        CType(Me.uddSortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEinheitZeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrZeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgKSV.SuspendLayout()
        CType(Me.ugrKSV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgKSVZu.SuspendLayout()
        CType(Me.ugrKSVZusatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgMGV.SuspendLayout()
        CType(Me.ugrMGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgMGVSt.SuspendLayout()
        CType(Me.ugrMGVStufe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgWIND.SuspendLayout()
        CType(Me.ugrWIND, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgWINDSt.SuspendLayout()
        CType(Me.ugrWINDStufe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgWV.SuspendLayout()
        CType(Me.ugrWV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgWVSt.SuspendLayout()
        CType(Me.ugrWVStufe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgLHTarif.SuspendLayout()
        CType(Me.uddEinheitLohn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrLohnTarif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgLHStd.SuspendLayout()
        CType(Me.ugrLohnStunde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgBaumzu.SuspendLayout()
        CType(Me.uddELDATBA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrBaumzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddRinde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddHoehenstufe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddAstDurchmesser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddNvDerbholz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddAufarbeitungszopf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddSchaftform, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddFormigkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEholz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddmRdmBHD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddGewicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEST2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEST1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddBHDKurve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddHoehenkurve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddBDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddBaGrNbLb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgMasch.SuspendLayout()
        CType(Me.uddForstamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrMasch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgTeilarbeit.SuspendLayout()
        CType(Me.ugrTeilarbeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgMess.SuspendLayout()
        CType(Me.uddHKSKlasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddMess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrMess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgLHNeben.SuspendLayout()
        CType(Me.ugrLohnNK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBiomassKompBA.SuspendLayout()
        CType(Me.dgvDefBiomassKompBA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBiomassKoef.SuspendLayout()
        CType(Me.dgvDefBiomassKompKoef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDefStoffgehaltBA.SuspendLayout()
        CType(Me.dgvDefStoffgehaltBA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabStoffgehaltKoef.SuspendLayout()
        CType(Me.dgvDefStoffgehaltKoef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbctrladmin
        '
        Me.tbctrladmin.Controls.Add(Me.tbpgStaat)
        Me.tbctrladmin.Controls.Add(Me.tbpgBL)
        Me.tbctrladmin.Controls.Add(Me.tbpgLandSpez)
        Me.tbctrladmin.Controls.Add(Me.tbpgGuete)
        Me.tbctrladmin.Controls.Add(Me.tbpgAbschlag)
        Me.tbctrladmin.Controls.Add(Me.tbpgKoll)
        Me.tbctrladmin.Controls.Add(Me.tbpgHKS)
        Me.tbctrladmin.Controls.Add(Me.tbpgZahlbed)
        Me.tbctrladmin.Controls.Add(Me.tbpgMWST)
        Me.tbctrladmin.Controls.Add(Me.tbpgUmrech)
        Me.tbctrladmin.Controls.Add(Me.tbpgBenutz)
        Me.tbctrladmin.Controls.Add(Me.tbpgTarSeil)
        Me.tbctrladmin.Controls.Add(Me.tbpgTarifSt)
        Me.tbctrladmin.Controls.Add(Me.tbpgTarifZeit)
        Me.tbctrladmin.Controls.Add(Me.tbpgKSV)
        Me.tbctrladmin.Controls.Add(Me.tbpgKSVZu)
        Me.tbctrladmin.Controls.Add(Me.tbpgMGV)
        Me.tbctrladmin.Controls.Add(Me.tbpgMGVSt)
        Me.tbctrladmin.Controls.Add(Me.tbpgWIND)
        Me.tbctrladmin.Controls.Add(Me.tbpgWINDSt)
        Me.tbctrladmin.Controls.Add(Me.tbpgWV)
        Me.tbctrladmin.Controls.Add(Me.tbpgWVSt)
        Me.tbctrladmin.Controls.Add(Me.tbpgLHTarif)
        Me.tbctrladmin.Controls.Add(Me.tbpgLHStd)
        Me.tbctrladmin.Controls.Add(Me.tbpgBaumzu)
        Me.tbctrladmin.Controls.Add(Me.tbpgMasch)
        Me.tbctrladmin.Controls.Add(Me.tbpgTeilarbeit)
        Me.tbctrladmin.Controls.Add(Me.tbpgMess)
        Me.tbctrladmin.Controls.Add(Me.tbpgLHNeben)
        Me.tbctrladmin.Controls.Add(Me.tabBiomassKompBA)
        Me.tbctrladmin.Controls.Add(Me.tabBiomassKoef)
        Me.tbctrladmin.Controls.Add(Me.tabDefStoffgehaltBA)
        Me.tbctrladmin.Controls.Add(Me.tabStoffgehaltKoef)
        Me.tbctrladmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbctrladmin.HotTrack = True
        Me.tbctrladmin.Location = New System.Drawing.Point(0, 0)
        Me.tbctrladmin.Multiline = True
        Me.tbctrladmin.Name = "tbctrladmin"
        Me.tbctrladmin.SelectedIndex = 0
        Me.tbctrladmin.Size = New System.Drawing.Size(1000, 654)
        Me.tbctrladmin.TabIndex = 1
        '
        'tbpgStaat
        '
        Me.tbpgStaat.BackColor = System.Drawing.Color.Transparent
        Me.tbpgStaat.Controls.Add(Me.uddELDATStaat)
        Me.tbpgStaat.Controls.Add(Me.btnPrinttbpgStaat)
        Me.tbpgStaat.Controls.Add(Me.btnExceltbpgStaat)
        Me.tbpgStaat.Controls.Add(Me.ugrStaat)
        Me.tbpgStaat.Location = New System.Drawing.Point(4, 58)
        Me.tbpgStaat.Name = "tbpgStaat"
        Me.tbpgStaat.Size = New System.Drawing.Size(992, 592)
        Me.tbpgStaat.TabIndex = 3
        Me.tbpgStaat.Text = "Staaten"
        Me.tbpgStaat.UseVisualStyleBackColor = True
        '
        'uddELDATStaat
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.uddELDATStaat.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.uddELDATStaat.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.uddELDATStaat.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddELDATStaat.DisplayMember = "STKEY"
        Me.uddELDATStaat.Location = New System.Drawing.Point(600, 112)
        Me.uddELDATStaat.Name = "uddELDATStaat"
        Me.uddELDATStaat.Size = New System.Drawing.Size(200, 112)
        Me.uddELDATStaat.TabIndex = 78
        Me.uddELDATStaat.ValueMember = "STKEY"
        Me.uddELDATStaat.Visible = False
        '
        'btnPrinttbpgStaat
        '
        Me.btnPrinttbpgStaat.Image = CType(resources.GetObject("btnPrinttbpgStaat.Image"), System.Drawing.Image)
        Me.btnPrinttbpgStaat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgStaat.Location = New System.Drawing.Point(887, 555)
        Me.btnPrinttbpgStaat.Name = "btnPrinttbpgStaat"
        Me.btnPrinttbpgStaat.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgStaat.TabIndex = 10
        Me.btnPrinttbpgStaat.Text = "drucken"
        '
        'btnExceltbpgStaat
        '
        Me.btnExceltbpgStaat.Image = CType(resources.GetObject("btnExceltbpgStaat.Image"), System.Drawing.Image)
        Me.btnExceltbpgStaat.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgStaat.Location = New System.Drawing.Point(789, 555)
        Me.btnExceltbpgStaat.Name = "btnExceltbpgStaat"
        Me.btnExceltbpgStaat.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgStaat.TabIndex = 9
        Me.btnExceltbpgStaat.Text = "Excel Export"
        Me.btnExceltbpgStaat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrStaat
        '
        Me.ugrStaat.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrStaat.DisplayLayout.Appearance = Appearance11
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn3.Width = 80
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Width = 191
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn5.Width = 71
        UltraGridColumn74.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn74.Header.VisiblePosition = 3
        UltraGridColumn74.NullText = ""
        UltraGridColumn74.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn74.Width = 106
        UltraGridColumn75.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn75.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn75.Header.VisiblePosition = 4
        UltraGridColumn75.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn75.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerPositive
        UltraGridColumn75.Width = 54
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn74, UltraGridColumn75})
        Me.ugrStaat.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Appearance2.FontData.BoldAsString = "True"
        Me.ugrStaat.DisplayLayout.CaptionAppearance = Appearance2
        Appearance3.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrStaat.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.Gray
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Appearance4.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrStaat.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.ugrStaat.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrStaat.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrStaat.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrStaat.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.ugrStaat.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance6.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrStaat.DisplayLayout.Override.CellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrStaat.DisplayLayout.Override.DataErrorRowAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrStaat.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance8
        Me.ugrStaat.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.ugrStaat.DisplayLayout.Override.RowAppearance = Appearance9
        Me.ugrStaat.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance10.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrStaat.DisplayLayout.Override.SelectedCellAppearance = Appearance10
        Appearance64.BackColor = System.Drawing.SystemColors.Info
        Appearance64.ForeColor = System.Drawing.Color.Blue
        Me.ugrStaat.DisplayLayout.Override.SelectedRowAppearance = Appearance64
        Me.ugrStaat.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrStaat.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance65.BackColor = System.Drawing.SystemColors.Info
        Appearance65.ForeColor = System.Drawing.Color.Black
        Me.ugrStaat.DisplayLayout.Override.TemplateAddRowAppearance = Appearance65
        Me.ugrStaat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance66.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout1.Appearance = Appearance66
        UltraGridColumn225.DefaultCellValue = "0"
        UltraGridColumn225.Header.VisiblePosition = 0
        UltraGridColumn225.MaskInput = ""
        UltraGridColumn225.Width = 63
        UltraGridColumn226.Header.VisiblePosition = 1
        UltraGridColumn226.Width = 339
        UltraGridBand65.Columns.AddRange(New Object() {UltraGridColumn225, UltraGridColumn226})
        UltraGridLayout1.BandsSerializer.Add(UltraGridBand65)
        UltraGridLayout1.Key = "test"
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.ActiveRowAppearance = Appearance18
        UltraGridLayout1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance19.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout1.Override.CardAreaAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowSelectorAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout1.Override.RowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout1.Override.SelectedCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.Info
        Appearance24.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.SelectedRowAppearance = Appearance24
        UltraGridLayout1.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout1.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance25.BackColor = System.Drawing.SystemColors.Info
        Appearance25.ForeColor = System.Drawing.Color.Black
        UltraGridLayout1.Override.TemplateAddRowAppearance = Appearance25
        Me.ugrStaat.Layouts.Add(UltraGridLayout1)
        Me.ugrStaat.Location = New System.Drawing.Point(24, 24)
        Me.ugrStaat.Name = "ugrStaat"
        Me.ugrStaat.Size = New System.Drawing.Size(552, 527)
        Me.ugrStaat.TabIndex = 8
        Me.ugrStaat.Text = "Verwaltung der Staaten"
        Me.ugrStaat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgBL
        '
        Me.tbpgBL.Controls.Add(Me.uddELDATBL)
        Me.tbpgBL.Controls.Add(Me.btnPrinttbpgBL)
        Me.tbpgBL.Controls.Add(Me.btnExceltbpgBL)
        Me.tbpgBL.Controls.Add(Me.ugrBL)
        Me.tbpgBL.Location = New System.Drawing.Point(4, 58)
        Me.tbpgBL.Name = "tbpgBL"
        Me.tbpgBL.Size = New System.Drawing.Size(992, 592)
        Me.tbpgBL.TabIndex = 27
        Me.tbpgBL.Text = "Bundesland"
        Me.tbpgBL.UseVisualStyleBackColor = True
        '
        'uddELDATBL
        '
        Appearance64bis.BackColor = System.Drawing.SystemColors.Window
        Appearance64bis.BorderColor = System.Drawing.Color.Silver
        Me.uddELDATBL.DisplayLayout.Appearance = Appearance64bis
        UltraGridColumn74bis.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn74bis.Header.VisiblePosition = 0
        UltraGridColumn74bis.Width = 75
        UltraGridColumn75bis.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn75bis.Header.VisiblePosition = 1
        UltraGridColumn75bis.Width = 328
        UltraGridBand66.Columns.AddRange(New Object() {UltraGridColumn74bis, UltraGridColumn75bis})
        Me.uddELDATBL.DisplayLayout.BandsSerializer.Add(UltraGridBand66)
        Me.uddELDATBL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddELDATBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddELDATBL.Location = New System.Drawing.Point(592, 107)
        Me.uddELDATBL.Name = "uddELDATBL"
        Me.uddELDATBL.Size = New System.Drawing.Size(200, 112)
        Me.uddELDATBL.TabIndex = 82
        Me.uddELDATBL.Visible = False
        '
        'btnPrinttbpgBL
        '
        Me.btnPrinttbpgBL.Image = CType(resources.GetObject("btnPrinttbpgBL.Image"), System.Drawing.Image)
        Me.btnPrinttbpgBL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgBL.Location = New System.Drawing.Point(887, 553)
        Me.btnPrinttbpgBL.Name = "btnPrinttbpgBL"
        Me.btnPrinttbpgBL.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgBL.TabIndex = 81
        Me.btnPrinttbpgBL.Text = "drucken"
        '
        'btnExceltbpgBL
        '
        Me.btnExceltbpgBL.Image = CType(resources.GetObject("btnExceltbpgBL.Image"), System.Drawing.Image)
        Me.btnExceltbpgBL.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgBL.Location = New System.Drawing.Point(789, 553)
        Me.btnExceltbpgBL.Name = "btnExceltbpgBL"
        Me.btnExceltbpgBL.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgBL.TabIndex = 80
        Me.btnExceltbpgBL.Text = "Excel Export"
        Me.btnExceltbpgBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrBL
        '
        Me.ugrBL.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance64quat.BackColor = System.Drawing.SystemColors.Control
        Appearance64quat.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrBL.DisplayLayout.Appearance = Appearance64quat
        UltraGridColumn229.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn229.Header.VisiblePosition = 0
        UltraGridColumn229.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn229.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerPositive
        UltraGridColumn229.Width = 56
        UltraGridColumn230.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn230.Header.VisiblePosition = 1
        UltraGridColumn230.Width = 256
        UltraGridColumn238.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn238.Header.VisiblePosition = 2
        UltraGridColumn238.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn238.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerPositive
        UltraGridColumn238.Width = 73
        UltraGridColumn241.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn241.Header.VisiblePosition = 3
        UltraGridColumn241.Width = 64
        UltraGridColumn242.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn242.Header.VisiblePosition = 4
        UltraGridColumn242.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn242.Width = 51
        UltraGridBand67.Columns.AddRange(New Object() {UltraGridColumn229, UltraGridColumn230, UltraGridColumn238, UltraGridColumn241, UltraGridColumn242})
        Me.ugrBL.DisplayLayout.BandsSerializer.Add(UltraGridBand67)
        Appearance67.FontData.BoldAsString = "True"
        Me.ugrBL.DisplayLayout.CaptionAppearance = Appearance67
        Appearance68.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrBL.DisplayLayout.Override.ActiveCellAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance69.BorderColor = System.Drawing.Color.Gray
        Appearance69.ForeColor = System.Drawing.Color.Blue
        Appearance69.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrBL.DisplayLayout.Override.ActiveRowAppearance = Appearance69
        Me.ugrBL.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrBL.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrBL.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrBL.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance70.BackColor = System.Drawing.Color.Transparent
        Me.ugrBL.DisplayLayout.Override.CardAreaAppearance = Appearance70
        Appearance71.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrBL.DisplayLayout.Override.CellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBL.DisplayLayout.Override.DataErrorRowAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBL.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance73
        Me.ugrBL.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.ugrBL.DisplayLayout.Override.RowAppearance = Appearance74
        Me.ugrBL.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance76.BackColor = System.Drawing.SystemColors.Highlight
        Appearance76.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance76.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrBL.DisplayLayout.Override.SelectedCellAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.SystemColors.Info
        Appearance77.ForeColor = System.Drawing.Color.Blue
        Me.ugrBL.DisplayLayout.Override.SelectedRowAppearance = Appearance77
        Me.ugrBL.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrBL.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance78.BackColor = System.Drawing.SystemColors.Info
        Appearance78.ForeColor = System.Drawing.Color.Black
        Me.ugrBL.DisplayLayout.Override.TemplateAddRowAppearance = Appearance78
        Me.ugrBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance79.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout3.Appearance = Appearance79
        UltraGridColumn243.DefaultCellValue = "0"
        UltraGridColumn243.Header.VisiblePosition = 0
        UltraGridColumn243.MaskInput = ""
        UltraGridColumn243.Width = 63
        UltraGridColumn244.Header.VisiblePosition = 1
        UltraGridColumn244.Width = 339
        UltraGridBand71.Columns.AddRange(New Object() {UltraGridColumn243, UltraGridColumn244})
        UltraGridLayout3.BandsSerializer.Add(UltraGridBand71)
        UltraGridLayout3.Key = "test"
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance80.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout3.Override.ActiveRowAppearance = Appearance80
        UltraGridLayout3.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout3.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout3.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout3.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance81.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout3.Override.CardAreaAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout3.Override.DataErrorRowAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout3.Override.DataErrorRowSelectorAppearance = Appearance83
        Appearance84.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout3.Override.RowAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout3.Override.SelectedCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.SystemColors.Info
        Appearance86.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout3.Override.SelectedRowAppearance = Appearance86
        UltraGridLayout3.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout3.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance87.BackColor = System.Drawing.SystemColors.Info
        Appearance87.ForeColor = System.Drawing.Color.Black
        UltraGridLayout3.Override.TemplateAddRowAppearance = Appearance87
        Me.ugrBL.Layouts.Add(UltraGridLayout3)
        Me.ugrBL.Location = New System.Drawing.Point(24, 24)
        Me.ugrBL.Name = "ugrBL"
        Me.ugrBL.Size = New System.Drawing.Size(538, 527)
        Me.ugrBL.TabIndex = 79
        Me.ugrBL.Text = "Verwaltung der Bundesländer"
        Me.ugrBL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgLandSpez
        '
        Me.tbpgLandSpez.Controls.Add(Me.btnPrinttbpgLS)
        Me.tbpgLandSpez.Controls.Add(Me.btnExceltbpgLS)
        Me.tbpgLandSpez.Controls.Add(Me.uddStaat)
        Me.tbpgLandSpez.Controls.Add(Me.uddBL)
        Me.tbpgLandSpez.Controls.Add(Me.ugrLaenderSpez)
        Me.tbpgLandSpez.Location = New System.Drawing.Point(4, 58)
        Me.tbpgLandSpez.Name = "tbpgLandSpez"
        Me.tbpgLandSpez.Size = New System.Drawing.Size(992, 592)
        Me.tbpgLandSpez.TabIndex = 28
        Me.tbpgLandSpez.Text = "Länderspezifikation Benutzer-Oberfläche"
        Me.tbpgLandSpez.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgLS
        '
        Me.btnPrinttbpgLS.Image = CType(resources.GetObject("btnPrinttbpgLS.Image"), System.Drawing.Image)
        Me.btnPrinttbpgLS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgLS.Location = New System.Drawing.Point(896, 551)
        Me.btnPrinttbpgLS.Name = "btnPrinttbpgLS"
        Me.btnPrinttbpgLS.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgLS.TabIndex = 86
        Me.btnPrinttbpgLS.Text = "drucken"
        '
        'btnExceltbpgLS
        '
        Me.btnExceltbpgLS.Image = CType(resources.GetObject("btnExceltbpgLS.Image"), System.Drawing.Image)
        Me.btnExceltbpgLS.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgLS.Location = New System.Drawing.Point(798, 551)
        Me.btnExceltbpgLS.Name = "btnExceltbpgLS"
        Me.btnExceltbpgLS.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgLS.TabIndex = 85
        Me.btnExceltbpgLS.Text = "Excel Export"
        Me.btnExceltbpgLS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddStaat
        '
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Me.uddStaat.DisplayLayout.Appearance = Appearance88
        UltraGridColumn245.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn245.Header.VisiblePosition = 0
        UltraGridColumn245.Width = 65
        UltraGridBand73.Columns.AddRange(New Object() {UltraGridColumn245})
        Me.uddStaat.DisplayLayout.BandsSerializer.Add(UltraGridBand73)
        Me.uddStaat.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddStaat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddStaat.Location = New System.Drawing.Point(659, 150)
        Me.uddStaat.Name = "uddStaat"
        Me.uddStaat.Size = New System.Drawing.Size(200, 112)
        Me.uddStaat.TabIndex = 84
        Me.uddStaat.Visible = False
        '
        'uddBL
        '
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.uddBL.DisplayLayout.Appearance = Appearance89
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
        Me.InitializeComponentPart12()
        Me.InitializeComponentPart13()
        Me.InitializeComponentPart14()
        Me.InitializeComponentPart15()

    End Sub

End Class
