Imports libHESchaft.globals
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms
Imports System.Deployment
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access.Dao
Partial Class formstamm
    Inherits System.Windows.Forms.Form
    Dim myDataRelation As DataRelation

    Dim childRow() As DataRow
    Dim childRow2() As DataRow

    Dim foundrow As DataRow
    Dim foundrow2 As DataRow

    'Deklarationen der Data Adapter

    'Deklarationen Tabellen undatbasad
    Dim dauddBA As OleDbDataAdapter
    Dim dcbBA As OleDbCommandBuilder


    Dim dauddStaat As OleDbDataAdapter
    Dim dcbStaat As OleDbCommandBuilder

    Dim dauddBL As OleDbDataAdapter
    Dim dcbBL As OleDbCommandBuilder

    Dim daDef1Forstamt As OleDbDataAdapter
    Dim dcbDef1Forstamt As OleDbCommandBuilder

    'wenn es eine umfangreichere Datenstruktur z.B. Land ( ohne Bundesländer ) gibt dann wird eine neue Datenstruktur in Land geschaffen und mit in die Datenstruktur Stammdaten aufgenommen
    Dim daDef1Forstbetrieb As OleDbDataAdapter
    Dim dcbDef1Forstbetrieb As OleDbCommandBuilder

    'tblGutQual in STammdaten aufgenommen
    Dim daGutQual As OleDbDataAdapter
    Dim dcbGutQual As OleDbCommandBuilder

    'Deklarationen Tabellen gutbas
    Dim daGutQualBA As OleDbDataAdapter
    Dim dcbGutQualBA As OleDbCommandBuilder

    Dim daucbGut As OleDbDataAdapter
    Dim dcbGut As OleDbCommandBuilder

    Dim daucbGuetIL As OleDbDataAdapter
    Dim dcbGuetIL As OleDbCommandBuilder

    Dim daucbGutSTH As OleDbDataAdapter
    Dim dcbGutSTH As OleDbCommandBuilder

    Dim daGutIL As OleDbDataAdapter
    Dim daGutST As OleDbDataAdapter

    Dim dcbGutIL As OleDbCommandBuilder
    Dim dcbGutST As OleDbCommandBuilder

    Dim daucbGutBHD As OleDbDataAdapter
    Dim dcbGutBHD As OleDbCommandBuilder

    Dim daGutStammKoll As OleDbDataAdapter

    'Deklarationen der Tabellen in Teilarbeiten
    'wird in formstamm selbst deklariert

    'Deklarationen der Tabellen in BasSortierung
    Dim daucbHKSSort As OleDbDataAdapter
    Dim dcbHKSSort As OleDbCommandBuilder
    'tblEHMeng in Stammdaten übernommen
    Dim daucbEHMeng As OleDbDataAdapter
    Dim dcbEHMeng As OleDbCommandBuilder
    'tblRund in Stammdaten übernommen
    Dim daucbRund As OleDbDataAdapter
    Dim dcbRund As OleDbCommandBuilder
    'tblLaeZu in Stammdaten übernommen
    Dim daucbLaeZu As OleDbDataAdapter
    Dim dcbLaeZu As OleDbCommandBuilder

    Dim daSorti As OleDbDataAdapter
    Dim dcbSorti As OleDbCommandBuilder

    Dim daucbSorti As OleDbDataAdapter
    Dim dcbucbSorti As OleDbCommandBuilder

    'Deklarationen der Tabellen in basPreis

    Dim daHolzpreis As OleDbDataAdapter
    Dim dcbHolzpreis As OleDbCommandBuilder

    Dim daKLpreis As OleDbDataAdapter
    Dim dcbKLpreis As OleDbCommandBuilder

    Dim daZuAbschlag As OleDbDataAdapter
    Dim dcbZuAbschlag As OleDbCommandBuilder

    Dim daEHZuAbschlag As OleDbDataAdapter
    Dim dcbEHZuAbschlag As OleDbCommandBuilder
    'tblHKSKlasse in Stammdaten übernommen
    Dim daHKSKlasse As OleDbDataAdapter
    Dim dcbHKSKlasse As OleDbCommandBuilder
    'tblM5EHErl in Stammdaten übernommen
    Dim daM5EHErl As OleDbDataAdapter
    Dim dcbM5EHErl As OleDbCommandBuilder
    'tblEinheitStueck in Stammdaten übernommen
    Dim daDefM6EinheitStueck As OleDbDataAdapter

    'TabpageTarifarbeitCeck MwSt in Stammdaten übernommen
    Dim daMwSt As OleDbDataAdapter

    'Deklarationen der Tabellen in TA
    'daEinheitBezug wird gemeinsam in basTA und in BasSort verwendet, da EinheitBezug wie MwSt in den Stammdaten enthalten ist. Ich weiss nicht mehr warum
    Dim daEinheitBezug As OleDbDataAdapter

    Dim daHKSSorte As OleDbDataAdapter
    'EinheitZeit wird in weiteren Tabellen verwendet und hat einen eigenen Datenadapter
    Dim daDefM6EinheitZeit As OleDbDataAdapter
    Dim daEinsatzart As OleDbDataAdapter
    Dim daLohnform As OleDbDataAdapter
    Dim daBegrenzungsart As OleDbDataAdapter
    Dim daTarifSeillinie As OleDbDataAdapter
    Dim daDefM6KlasseEST As OleDbDataAdapter
    Dim daDef1BaZu As OleDbDataAdapter
    Dim daDef1Lohnstunde As OleDbDataAdapter
    Dim daDef1Maschine As OleDbDataAdapter

    Dim daVor6Verfahren As OleDbDataAdapter
    Dim dcbVor6Verfahren As OleDbCommandBuilder

    Dim daVor6Teilarbeit As OleDbDataAdapter
    Dim dcbVor6Teilarbeit As OleDbCommandBuilder

    'einzelnen Teilarbeiten ein Tarif mittels Datenadapter zuordnen
    Dim daTeilarbeit As OleDbDataAdapter

    Dim daDef1TarifStueckWertAusw As OleDbDataAdapter
    Dim daDef1TarifZeitWertAusw As OleDbDataAdapter
    Dim daDef1TarifStueckAusw As OleDbDataAdapter
    Dim daDef1TarifZeitAusw As OleDbDataAdapter

    Dim darangegut As OleDbDataAdapter
    Dim dcbrangegut As OleDbCommandBuilder

    Dim gutrow As DataRow
    Dim RowSorti As DataRow
    Dim pkeysort As Object
    Dim RowTA As DataRow
    Dim pkeyTA As Object

    Dim intBA As Integer
    Dim intQual As Integer
    Dim intBHD As Integer

    Dim dblnull As Double

    Dim tbpg1 As TabPage
    Dim tbpg2 As TabPage
    Dim tbpg3 As TabPage

    Dim i As Integer
    Friend WithEvents uddBa As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnExceltbpgbasadr As System.Windows.Forms.Button
    Friend WithEvents btnPrinttbpgbasadr As System.Windows.Forms.Button
    Friend WithEvents ugrForst As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddStaat As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddBL As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrPreise As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbpgTA As System.Windows.Forms.TabPage
    Friend WithEvents grpEST As System.Windows.Forms.GroupBox
    Friend WithEvents grpSach As System.Windows.Forms.GroupBox
    Friend WithEvents uneMietsatz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents uneESTWZGFakt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMietsatz As System.Windows.Forms.Label
    Friend WithEvents uneESTMSSatz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents uneESTSeilGSach As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblESTMSSatz As System.Windows.Forms.Label
    Friend WithEvents lblESTWZGeldfakt As System.Windows.Forms.Label
    Friend WithEvents lblESTSeilGSach As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nudZeitgrad As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZeitgrad As System.Windows.Forms.Label
    Friend WithEvents uneSockel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblSockel As System.Windows.Forms.Label
    Friend WithEvents uneVerdienstGr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblVerdienstGr As System.Windows.Forms.Label
    Friend WithEvents uneGarantieLohn As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGarantieLohn As System.Windows.Forms.Label
    Friend WithEvents ucbLohnEST As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudESTLNKPZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents uneESTSeilG As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblESTDef1Lohn As System.Windows.Forms.Label
    Friend WithEvents lblESTLNKpz As System.Windows.Forms.Label
    Friend WithEvents lblESTSeilG As System.Windows.Forms.Label
    Friend WithEvents grpZusatz As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbHandentr As System.Windows.Forms.CheckBox
    Friend WithEvents nudStossl As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStossl As System.Windows.Forms.Label
    Friend WithEvents nudVorliefentfIS As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVorliefentfIL As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpHand As System.Windows.Forms.GroupBox
    Friend WithEvents ucbHeKlasse As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudnach As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblnach As System.Windows.Forms.Label
    Friend WithEvents nudaSaft As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblaSaft As System.Windows.Forms.Label
    Friend WithEvents nudImSaft As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblImSaft As System.Windows.Forms.Label
    Friend WithEvents lblabKlasse As System.Windows.Forms.Label
    Friend WithEvents lblVorliefentfIS As System.Windows.Forms.Label
    Friend WithEvents lblVorliefentfIL As System.Windows.Forms.Label
    Friend WithEvents grpZuAb As System.Windows.Forms.GroupBox
    Friend WithEvents nudStammhp As System.Windows.Forms.NumericUpDown
    Friend WithEvents uneZuAbA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblStammhp As System.Windows.Forms.Label
    Friend WithEvents lblZuAbA As System.Windows.Forms.Label
    Friend WithEvents grpTarif As System.Windows.Forms.GroupBox
    Friend WithEvents nudEntf As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEntf As System.Windows.Forms.Label
    Friend WithEvents nudSeilKorr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSeilKorr As System.Windows.Forms.Label
    Friend WithEvents lblTarif As System.Windows.Forms.Label
    Friend WithEvents grpArbVerf As System.Windows.Forms.GroupBox
    Friend WithEvents cbSW As System.Windows.Forms.CheckBox
    Friend WithEvents lblLohnform As System.Windows.Forms.Label
    Friend WithEvents ucbLohnform As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblEinsatz As System.Windows.Forms.Label
    Friend WithEvents ucbEinsatz As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblDefArb As System.Windows.Forms.Label
    Friend WithEvents lblArbID As System.Windows.Forms.Label
    Friend WithEvents lblArbIDt As System.Windows.Forms.Label
    Friend WithEvents ucbTA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents grpUmfang As System.Windows.Forms.GroupBox
    Friend WithEvents nudBHD As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblProzent As System.Windows.Forms.Label
    Friend WithEvents ucbBegr As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudFLAnt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBaB As System.Windows.Forms.Label
    Friend WithEvents ucbBauB As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbHKSB As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblBegr As System.Windows.Forms.Label
    Friend WithEvents lblFAAnt As System.Windows.Forms.Label
    Friend WithEvents btnPrinttbpgArbeit As System.Windows.Forms.Button
    Friend WithEvents grpRotte As System.Windows.Forms.GroupBox
    Friend WithEvents nudGruppe As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGruppe As System.Windows.Forms.Label
    Friend WithEvents grpUnternehmer As System.Windows.Forms.GroupBox
    Friend WithEvents uneMWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nudUZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMwst As System.Windows.Forms.Label
    Friend WithEvents lblUZ As System.Windows.Forms.Label
    Friend WithEvents btnDeltbpgArbeit As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgArbeit As System.Windows.Forms.Button
    Friend WithEvents btnNewtbpgArbeit As System.Windows.Forms.Button
    Friend WithEvents btnSavetbpgArbeit As System.Windows.Forms.Button
    Friend WithEvents grpZeitlohn As System.Windows.Forms.GroupBox
    Friend WithEvents grpSachMan As System.Windows.Forms.GroupBox
    Friend WithEvents uneWZGFakt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWZGeldfakt As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpSachMot As System.Windows.Forms.GroupBox
    Friend WithEvents ucbZTMietsatz As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudSoKo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZTMietsatz As System.Windows.Forms.Label
    Friend WithEvents lblSoKo As System.Windows.Forms.Label
    Friend WithEvents grpLeistung As System.Windows.Forms.GroupBox
    Friend WithEvents ucbAnzahl As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents uneMS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMS As System.Windows.Forms.Label
    Friend WithEvents lblArbeiter As System.Windows.Forms.Label
    Friend WithEvents ucbLEH As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudLZuAb As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLEH As System.Windows.Forms.Label
    Friend WithEvents lblLZuAb As System.Windows.Forms.Label
    Friend WithEvents lblBezug As System.Windows.Forms.Label
    Friend WithEvents ucbLZ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblLZ As System.Windows.Forms.Label
    Friend WithEvents lblBez As System.Windows.Forms.Label
    Friend WithEvents ucbMasch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents grpLK As System.Windows.Forms.GroupBox
    Friend WithEvents ucbLohn As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudLNKPZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDef1Lohn As System.Windows.Forms.Label
    Friend WithEvents lblLNKpz As System.Windows.Forms.Label
    Friend WithEvents nudFaktMas As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMasch As System.Windows.Forms.Label
    Friend WithEvents lblFaktMAS As System.Windows.Forms.Label
    Friend WithEvents grpStckLohn As System.Windows.Forms.GroupBox
    Friend WithEvents grpDuV As System.Windows.Forms.GroupBox
    Friend WithEvents nudStLNK As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStLNK As System.Windows.Forms.Label
    Friend WithEvents nudStGrp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStGrp As System.Windows.Forms.Label
    Friend WithEvents nudDauer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDauer As System.Windows.Forms.Label
    Friend WithEvents groupAufw As System.Windows.Forms.GroupBox
    Friend WithEvents grpMWST As System.Windows.Forms.GroupBox
    Friend WithEvents ucbStMwSt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbMwSt As System.Windows.Forms.CheckBox
    Friend WithEvents lblStMWST As System.Windows.Forms.Label
    Friend WithEvents uneStSachkost As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblSTSachkost As System.Windows.Forms.Label
    Friend WithEvents ucbStLK As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblStLK As System.Windows.Forms.Label
    Friend WithEvents ucbStEh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudStZuAbschl As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStEH As System.Windows.Forms.Label
    Friend WithEvents lblStZuAbschl As System.Windows.Forms.Label
    Friend WithEvents lblStBezText As System.Windows.Forms.Label
    Friend WithEvents ucbStTarif As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblStTarif As System.Windows.Forms.Label
    Friend WithEvents lblStBez As System.Windows.Forms.Label
    Friend WithEvents ucbStMasch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblStMasch As System.Windows.Forms.Label

    Friend WithEvents ugrVerf As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddHerkunft As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddBegrenzungsart As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEinheitBezug As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddTarifSeillinie As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddTeilarbeit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEinheitZeit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEinsatzart As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddLohnform As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEinheitStueck As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddMwSt As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrTA As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddKlasseEST As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddBaAll As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddMasch As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddLohnStd As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uneMSSatz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ucbArbeiter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblAnzahl As System.Windows.Forms.Label
    Friend WithEvents grpSeilZu As System.Windows.Forms.GroupBox
    Friend WithEvents nudArbp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblArbp As System.Windows.Forms.Label
    Friend WithEvents nudMSp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMSp As System.Windows.Forms.Label
    Friend WithEvents nudArb As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZuArb As System.Windows.Forms.Label
    Friend WithEvents nudMSm As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZuSeil As System.Windows.Forms.Label
    Friend WithEvents nud30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMSm As System.Windows.Forms.Label
    Friend WithEvents uddHKSSorte As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddTarifStueck As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddTarifZeit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents cbUMwSt As System.Windows.Forms.CheckBox
    Friend WithEvents ucbGutBA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbTarif As Infragistics.Win.UltraWinGrid.UltraCombo
    Dim j As Integer

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnZurtbctrlStamm As System.Windows.Forms.Button
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DataSet31 As Holzernte.DataSet3
    Friend WithEvents tbpgbasadr As System.Windows.Forms.TabPage
    Friend WithEvents tbpgbassort As System.Windows.Forms.TabPage
    Friend WithEvents tbctrlstamm As System.Windows.Forms.TabControl
    Friend WithEvents tbpgbasgut As System.Windows.Forms.TabPage
    Friend WithEvents uddGutIL As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents grpGutVor As System.Windows.Forms.GroupBox
    Friend WithEvents pnlGut As System.Windows.Forms.Panel
    Friend WithEvents ucbGutQual As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblGutQual As System.Windows.Forms.Label
    Friend WithEvents lblBA As System.Windows.Forms.Label
    Friend WithEvents grpTeilkoll As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBHD As System.Windows.Forms.Label
    Friend WithEvents ucbGutBHD As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbelang41 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang32 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang11 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang21 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang31 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang42 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang22 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbgut43 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut33 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut12 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut11 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut21 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut23 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut42 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut31 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut41 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut32 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut22 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut13 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbePr4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbePr3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbePr2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbePr1 As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblGutPr1 As System.Windows.Forms.Label
    Friend WithEvents ugrGutIL As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnNewtbpgbasgut As System.Windows.Forms.Button
    Friend WithEvents btnSavetbpgbasgut As System.Windows.Forms.Button
    Friend WithEvents btnDeltbpgbasgut As System.Windows.Forms.Button
    Friend WithEvents uddGutBa As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddGutQual As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrGute As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddGutGuete As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents lbln1 As System.Windows.Forms.Label
    Friend WithEvents lbln4 As System.Windows.Forms.Label
    Friend WithEvents lbln3 As System.Windows.Forms.Label
    Friend WithEvents lbln2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbl2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ucbelang12 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnworktbpgBasGtu As System.Windows.Forms.Button
    Friend WithEvents btnchoosetbpgbasgut As System.Windows.Forms.Button
    Friend WithEvents ucbgutban As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgutQualn As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents uneBHD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btndelBHD As System.Windows.Forms.Button
    Friend WithEvents btnnewBHD As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgbasgut As System.Windows.Forms.Button
    Friend WithEvents btnPrinttbpgbasgut As System.Windows.Forms.Button
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents btnIL As System.Windows.Forms.Button
    Friend WithEvents lblLang2 As System.Windows.Forms.Label
    Friend WithEvents lblGut3 As System.Windows.Forms.Label
    Friend WithEvents lblgut2 As System.Windows.Forms.Label
    Friend WithEvents lblGut1 As System.Windows.Forms.Label
    Friend WithEvents lbllang1 As System.Windows.Forms.Label
    Friend WithEvents lblTeilk As System.Windows.Forms.Label
    Friend WithEvents ucbSorti As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents pnlSortiment As System.Windows.Forms.Panel
    Friend WithEvents btnnewtbpgbassort As System.Windows.Forms.Button
    Friend WithEvents tbpgsortsorti As System.Windows.Forms.TabPage
    Friend WithEvents btnsavetbpgbassort As System.Windows.Forms.Button
    Friend WithEvents btndeltbpgbassort As System.Windows.Forms.Button
    Friend WithEvents grpDefSort As System.Windows.Forms.GroupBox
    Friend WithEvents grpLange As System.Windows.Forms.GroupBox
    Friend WithEvents ucbeLMin As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbRund As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblRund As System.Windows.Forms.Label
    Friend WithEvents lblZugabe As System.Windows.Forms.Label
    Friend WithEvents lblEH As System.Windows.Forms.Label
    Friend WithEvents uneLZugMincm As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ucbeLMax As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lbllangmax As System.Windows.Forms.Label
    Friend WithEvents ucbLaeZu As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbllangmin As System.Windows.Forms.Label
    Friend WithEvents lblZmincm As System.Windows.Forms.Label
    Friend WithEvents ucbeueberm As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpBegr As System.Windows.Forms.GroupBox
    Friend WithEvents ucbeVolmin As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblVol As System.Windows.Forms.Label
    Friend WithEvents lblmin As System.Windows.Forms.Label
    Friend WithEvents ucbeVolmax As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblmax As System.Windows.Forms.Label
    Friend WithEvents ucbEHBegr As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblEHBegr As System.Windows.Forms.Label
    Friend WithEvents grpVerarb As System.Windows.Forms.GroupBox
    Friend WithEvents cbverm As System.Windows.Forms.CheckBox
    Friend WithEvents lblent As System.Windows.Forms.Label
    Friend WithEvents cbabgelegt As System.Windows.Forms.CheckBox
    Friend WithEvents cbges As System.Windows.Forms.CheckBox
    Friend WithEvents cbabgelangt As System.Windows.Forms.CheckBox
    Friend WithEvents cbMitt As System.Windows.Forms.CheckBox
    Friend WithEvents cbent As System.Windows.Forms.CheckBox
    Friend WithEvents lblabgelegt As System.Windows.Forms.Label
    Friend WithEvents lblges As System.Windows.Forms.Label
    Friend WithEvents lblabgelangt As System.Windows.Forms.Label
    Friend WithEvents lblverm As System.Windows.Forms.Label
    Friend WithEvents lblMitte As System.Windows.Forms.Label
    Friend WithEvents grpGuete As System.Windows.Forms.GroupBox
    Friend WithEvents ucbgutvSTH As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgutbSTH As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgutnSTH As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgutvIL As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgutbIL As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbKlamm As System.Windows.Forms.CheckBox
    Friend WithEvents lblKlamm As System.Windows.Forms.Label
    Friend WithEvents lblgutn As System.Windows.Forms.Label
    Friend WithEvents lbllgutb As System.Windows.Forms.Label
    Friend WithEvents lbllgutv As System.Windows.Forms.Label
    Friend WithEvents grpIL As System.Windows.Forms.GroupBox
    Friend WithEvents cbW As System.Windows.Forms.CheckBox
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents cbK As System.Windows.Forms.CheckBox
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents cbB As System.Windows.Forms.CheckBox
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents grpSorti As System.Windows.Forms.GroupBox
    Friend WithEvents lblNbLb As System.Windows.Forms.Label
    Friend WithEvents ucbHKSSort As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblHKSS As System.Windows.Forms.Label
    Friend WithEvents txtsortiid As System.Windows.Forms.Label
    Friend WithEvents lblSortiID As System.Windows.Forms.Label
    Friend WithEvents txtSorti As System.Windows.Forms.TextBox
    Friend WithEvents lblSorti As System.Windows.Forms.Label
    Friend WithEvents udtesorti As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ucbBASort As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbldatsorti As System.Windows.Forms.Label
    Friend WithEvents lblBAS As System.Windows.Forms.Label
    Friend WithEvents grpBem As System.Windows.Forms.GroupBox
    Friend WithEvents txtBemerk As System.Windows.Forms.TextBox
    Friend WithEvents tbctrlsorti As System.Windows.Forms.TabControl
    Friend WithEvents tbpgbaspreis As System.Windows.Forms.TabPage
    Friend WithEvents uddHKSKLasse As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEHZuAb As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddM4EHMeng As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddM5EHErl As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddprGut As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnExceltbpgbaspreis As System.Windows.Forms.Button
    Friend WithEvents btnPrinttbpgbaspreis As System.Windows.Forms.Button
    Friend WithEvents lblZBA As System.Windows.Forms.Label
    Friend WithEvents lblZG1 As System.Windows.Forms.Label
    Friend WithEvents lblZG2 As System.Windows.Forms.Label
    Friend WithEvents lblZEHM As System.Windows.Forms.Label
    Friend WithEvents lblZHKSSO As System.Windows.Forms.Label
    Friend WithEvents lblzugmin As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtbError As System.Windows.Forms.RichTextBox
    Friend WithEvents grpDurchm As System.Windows.Forms.GroupBox
    Friend WithEvents ucbeFussmin As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeFussmax As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblFdmax As System.Windows.Forms.Label
    Friend WithEvents lblFußDurch As System.Windows.Forms.Label
    Friend WithEvents lblRind As System.Windows.Forms.Label
    Friend WithEvents cbRind As System.Windows.Forms.CheckBox
    Friend WithEvents ucbeMittmin As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeMittmax As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeZopfmax As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeZopfmin As Infragistics.win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblzmax As System.Windows.Forms.Label
    Friend WithEvents lblzmin As System.Windows.Forms.Label
    Friend WithEvents lblMdmax As System.Windows.Forms.Label
    Friend WithEvents lblMdmin As System.Windows.Forms.Label
    Friend WithEvents lblMitDurch As System.Windows.Forms.Label
    Friend WithEvents lblZopf As System.Windows.Forms.Label
    Friend WithEvents lblFdmin As System.Windows.Forms.Label

    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

End Class
