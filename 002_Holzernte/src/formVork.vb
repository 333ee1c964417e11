' Declares the fields of the form class formVork: one DataSet, many OleDb data adapters (most
' paired with command builders), helper objects of project types, row and cell cursors, flag,
' counter and string fields, and WithEvents controls. OleDbDataAdapter moves rows between an OLE
' DB database and DataTables. Where a command builder is bound to an adapter, it generates the
' insert, update and delete commands that the adapter's Update call needs. Every field starts at
' its type's default: Nothing for objects and strings, False for Boolean flags and 0 for Integer
' counters.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing until assigned; any DataTable lookup or relation on it fails with
    ''' NullReferenceException before it is created.
    ''' </summary>
    Private dsvork As DataSet
    Private cTeilarbeit As clsTeilarbeit
    ''' <summary>
    ''' clsKosten.Zeit and clsKosten.Stueck are types nested in clsKosten, so these two fields hold
    ''' instances of two different nested types.
    ''' </summary>
    Private cKostenZeit As clsKosten.Zeit
    Private cKostenStueck As clsKosten.Stueck
    Private M6Plausi As clsPlausiM6

    ''' <summary>
    ''' A DataRelation links a parent and a child DataTable of the same DataSet by matching columns;
    ''' adding one fails if the parent values are not unique or a child value has no parent while
    ''' constraints are enforced.
    ''' </summary>
    Private DataRelAdr As DataRelation
    Private myDataRelation As DataRelation

    ''' <summary>
    ''' A single As clause after a comma list types every name in it, so foundrow and foundrow2 are
    ''' both DataRow; the same rule covers every grouped declaration below.
    ''' </summary>
    Private foundrow, foundrow2 As DataRow
    ''' <summary>
    ''' An array of rows, the shape returned by DataRow.GetChildRows and DataTable.Select; both
    ''' return an empty array, not Nothing, when no row matches.
    ''' </summary>
    Private childrow() As DataRow
    ''' <summary>
    ''' Holds an Infragistics mapping from a key and grid state to a grid action; it takes effect
    ''' only once added to a grid's KeyActionMappings collection.
    ''' </summary>
    Private keymapping As GridKeyActionMapping
    Private RowTA, testrow As DataRow

    ''' <summary>
    ''' Adapters on a shared line share the As clause, so all sixteen names here are
    ''' OleDbDataAdapter.
    ''' </summary>
    Private daAdr, daFlurs, daHieb, daHiebID, daRF, daStichprobe, daDring, daNutz, daModellID, dastaat, daFlur, daBazu, dauddBA, daTeilarbeitFL, dauddTeilarbeit, daucbFlur As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Each OleDbCommandBuilder derives insert, update and delete commands from the SelectCommand
    ''' of the adapter it is bound to. That query must read a single table and return a primary key
    ''' or unique column, or Update throws for changed rows.
    ''' </summary>
    Private dcbFlur, dcbBazu, dcbBA, dcbTAFL, dcbTA As OleDb.OleDbCommandBuilder
    Private daErh, daHBl, daM2BaKoll, daM2BHD, daM2Hoehe, dahoeheart, daEHSchaft, dahoehest, daformigkeit, daSchaetz, daEHAush, davertbreit, dabhdrund, damessh, davertber, dakoll As OleDb.OleDbDataAdapter
    Private dcbM2BaKoll, dcbM2BHD, dcbM2Hoehe As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Adapters and builders below pair by matching suffix, such as daM3GueteBHD and dcbM3GueteBHD.
    ''' The pairing comes only from the adapter passed to each builder, not from the names.
    ''' </summary>
    Private daM3GueteBHD As OleDb.OleDbDataAdapter
    Private dcbM3GueteBHD As OleDb.OleDbCommandBuilder
    Private daM3GueteStamm As OleDb.OleDbDataAdapter
    Private dcbM3GueteStamm As OleDb.OleDbCommandBuilder
    Private daM3GueteIL As OleDb.OleDbDataAdapter
    Private dcbM3GueteIL As OleDb.OleDbCommandBuilder
    Private daGutQual As OleDb.OleDbDataAdapter
    Private dcbGutQual As OleDb.OleDbCommandBuilder
    Private daGutQualBA As OleDb.OleDbDataAdapter
    Private dcbGutQualBA As OleDb.OleDbCommandBuilder
    Private daucbGut As OleDb.OleDbDataAdapter
    Private dcbGut As OleDb.OleDbCommandBuilder
    Private daucbGuetIL As OleDb.OleDbDataAdapter
    Private dcbGuetIL As OleDb.OleDbCommandBuilder
    Private daucbGutSTH As OleDb.OleDbDataAdapter
    Private dcbGutSTH As OleDb.OleDbCommandBuilder
    Private daGutIL, daGutST As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Here each name has its own As clause, so dcbGutIL and dcbGutST are both command builders
    ''' declared on one line.
    ''' </summary>
    Private dcbGutIL As OleDb.OleDbCommandBuilder, dcbGutST As OleDb.OleDbCommandBuilder
    Private daucbGutBHD As OleDb.OleDbDataAdapter
    Private dcbGutBHD As OleDb.OleDbCommandBuilder
    Private daGutStammKoll, daGutLang, daSorti As OleDb.OleDbDataAdapter
    Private dcbSorti As OleDb.OleDbCommandBuilder
    Private daucbEHMeng As OleDb.OleDbDataAdapter
    Private dcbEHMeng As OleDb.OleDbCommandBuilder
    Private daucbRund As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' dcbLaeZu is declared ahead of its adapter daucbLaeZu; declaration order does not matter for
    ''' fields.
    ''' </summary>
    Private dcbRund As OleDb.OleDbCommandBuilder, dcbLaeZu As OleDb.OleDbCommandBuilder
    Private daucbLaeZu As OleDb.OleDbDataAdapter
    Private daucbHKSSort As OleDb.OleDbDataAdapter, dcbHKSSort As OleDb.OleDbCommandBuilder

    Private daZugBezGr As OleDb.OleDbDataAdapter, dcbZugBezGr As OleDb.OleDbCommandBuilder
    Private daBaLos As OleDb.OleDbDataAdapter

    Private daSortiV As OleDb.OleDbDataAdapter, dcbSortiV As OleDb.OleDbCommandBuilder
    Private daDefSort As OleDb.OleDbDataAdapter, dcbDefSort As OleDb.OleDbCommandBuilder
    Private daDefOpt As OleDb.OleDbDataAdapter, dcbDefOpt As OleDb.OleDbCommandBuilder
    Private daBaGrupp As OleDb.OleDbDataAdapter, dcbBaGrupp As OleDb.OleDbCommandBuilder, daEnergie As OleDb.OleDbDataAdapter, dcbEnergie As OleDb.OleDbCommandBuilder
    Private daLosWert As OleDb.OleDbDataAdapter, dcbLosWert As OleDb.OleDbCommandBuilder
    Private daDArt As OleDb.OleDbDataAdapter, dcbDArt As OleDb.OleDbCommandBuilder
    Private daWZused, daPrio As OleDb.OleDbDataAdapter
    Private daM5Holzpreise As OleDb.OleDbDataAdapter, dcbM5Holzpreise As OleDb.OleDbCommandBuilder
    Private daM5ResLos As OleDb.OleDbDataAdapter, dcbM5ResLos As OleDb.OleDbCommandBuilder
    Private daM5KLPreise As OleDb.OleDbDataAdapter, dcbM5KLPreise As OleDb.OleDbCommandBuilder
    Private daM5ZuAbschlag As OleDb.OleDbDataAdapter, dcbM5ZuAbschlag As OleDb.OleDbCommandBuilder
    Private daKauf As OleDb.OleDbDataAdapter, dcbKauf As OleDb.OleDbCommandBuilder
    Private daHKSKl As OleDb.OleDbDataAdapter, dcbHKSKl As OleDb.OleDbCommandBuilder
    Private daEHErlos As OleDb.OleDbDataAdapter, dcbEHErlos As OleDb.OleDbCommandBuilder
    Private daZuAbschl As OleDb.OleDbDataAdapter, dcbZuAbschl As OleDb.OleDbCommandBuilder
    Private daPreisAusw As OleDb.OleDbDataAdapter
    Private daEHMengePreis As OleDb.OleDbDataAdapter, dcbEHMengePreis As OleDb.OleDbCommandBuilder
    Private daDuArtOpti As OleDb.OleDbDataAdapter, dcbDuArtOpti As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' The last name carries its own As clause; the four names before it take the first As and are
    ''' also adapters.
    ''' </summary>
    Private daDefM6EinheitStueck, daMwSt, daEinheitBezug, daHKSSorte As OleDb.OleDbDataAdapter, daDefM6EinheitZeit As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' None of these adapters has a command builder declared in this class, so no generated update
    ''' commands exist for them here.
    ''' </summary>
    Private daEinsatzart, daLohnform, daBegrenzungsart, daTarifSeillinie, daDefM6KlasseEST, daDef1BaZu, daDef1Lohnstunde, daDef1Maschine As OleDb.OleDbDataAdapter
    Private daDefM6ESTStuecksatz As OleDb.OleDbDataAdapter

    Private daBaLosTA, daVor6Verfahren As OleDb.OleDbDataAdapter
    Private daM6Teilarbeit As OleDb.OleDbDataAdapter, dcbM6Teilarbeit As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Seven adapters share this As clause; only daM6TeilarbeitLos has a matching builder, declared
    ''' on the next line.
    ''' </summary>
    Private daTeilarbeit, daDef1TarifStueckWertAusw, daDef1TarifStueckWertInfo, daDef1TarifZeitWertAusw, daDef1TarifStueckAusw, daDef1TarifZeitAusw, daM6TeilarbeitLos As OleDb.OleDbDataAdapter
    Private dcbM6TeilarbeitLos As OleDb.OleDbCommandBuilder
    Private daM6ZuschlagBaumESTuKSV As OleDb.OleDbDataAdapter, dcbM6ZuschlagBaumESTuKSV As OleDb.OleDbCommandBuilder
    Private daM6ZuschlagBaumWV As OleDb.OleDbDataAdapter, dcbM6ZuschlagBaumWV As OleDb.OleDbCommandBuilder
    Private daM6ESTStuecksaetze As OleDb.OleDbDataAdapter, dcbM6ESTStuecksaetze As OleDb.OleDbCommandBuilder
    Private daTALos As OleDb.OleDbDataAdapter
    Private dcbZuschlagB As OleDb.OleDbCommandBuilder, daZuschlagB As OleDb.OleDbDataAdapter
    Private dcbZuschlagBAuf As OleDb.OleDbCommandBuilder, daZuschlagBAuf As OleDb.OleDbDataAdapter

    Private dcbESTStuecksaetze As OleDb.OleDbCommandBuilder, daESTStuecksaetze As OleDb.OleDbDataAdapter
    Private daM6Stueckmasse As OleDb.OleDbDataAdapter, dcbM6Stueckmasse As OleDb.OleDbCommandBuilder

    ''' <summary>
    ''' UltraGridRow and UltraGridCell refer to grid display objects, not to DataRows; a grid row's
    ''' underlying data is reached through its ListObject.
    ''' </summary>
    Private ugrpreiseparent, ugraktrow As UltraGridRow
    Private cbadcellen As UltraGridCell
    Private rowsorti As DataRow

    ''' <summary>
    ''' The only Public field in the class; the controls below are Friend.
    ''' </summary>
    Public tbpg1 As TabPage
    ''' <summary>
    ''' All thirteen flags start False until assigned.
    ''' </summary>
    Private blnedit, blnfirstload, blnnewBHD, blnproofsingle, blnsavegut, blnnewGut, blnnewsorti, blnugrpreiseparent, blnaction, blnnewHieb, blncopyHieb, blnnewTA, blnBegr As Boolean
    ''' <summary>
    ''' All these counters start at 0, so 0 cannot be told apart from "never set".
    ''' </summary>
    Private intschatz, inthoeheart, intEHSchaft, inthoehest, intEHAushieb, intBHDrund, intvertbreit, introw, inthieb, intBA, intKoll, intBHD, intGueteKoll, intkollsum, intsum, intcopyhieb, intherkunft, intGstand, intGutstandSTH, intGutstandIL As Integer
    Private inteinkz, intehmenge, intvorgsort, intGlang, intKrNutzPr, intHKSKLKlein, intKalk As Integer
    Private intDring, intNutz, intErh, intStich, intOpt, intSort, intStatus, intTA, intTAIndex, intArbID, intEinsatz, intverf, intBaub, intgutrow As Integer
    ''' <summary>
    ''' These strings start as Nothing; calling a member such as Length on one before it is assigned
    ''' throws NullReferenceException.
    ''' </summary>
    Private strwokz, strcolumn, strLbaub, strLBHD, strLBHDTa As String
    Private strhaving As String   '- Einschränkung des Teilarbeitssets
    ''' <summary>
    ''' WithEvents lets methods handle this control's events through Handles clauses. Assigning
    ''' another object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents grpStueckmasse As System.Windows.Forms.GroupBox
    Friend WithEvents ugrStueckm As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnCloseStckm As System.Windows.Forms.Button
    Friend WithEvents btnStTarifInfo As System.Windows.Forms.Button
    Friend WithEvents grpTarifInfo As System.Windows.Forms.GroupBox
    Friend WithEvents ugrStTarifInfo As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnCloseTarifInfo As System.Windows.Forms.Button
    ''' <summary>
    ''' UltraCombo is a grid-based, multi-column dropdown; its choice is read through Value or
    ''' SelectedRow.
    ''' </summary>
    Friend WithEvents ucbTarif As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents grpModellCopy As System.Windows.Forms.GroupBox
    Friend WithEvents btncopyModell As System.Windows.Forms.Button
    Friend WithEvents ucbModell As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblGBHDshow As System.Windows.Forms.Label
    Friend WithEvents btnBericht As System.Windows.Forms.Button
    Friend WithEvents btnSaveLosvorgabe As System.Windows.Forms.Button
    ''' <summary>
    ''' An UltraDropDown shows its rows only when assigned as a grid column's ValueList.
    ''' </summary>
    Friend WithEvents uddMengePreisEinheit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents pbtDeletePreis As System.Windows.Forms.Button
    Friend WithEvents grpEinArv As System.Windows.Forms.GroupBox
    Friend WithEvents btnArvEsc As System.Windows.Forms.Button
    ''' <summary>
    ''' DateTimePicker.Value is a DateTime that cannot be Nothing; setting it outside MinDate to
    ''' MaxDate throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtpArv As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSaveArv As System.Windows.Forms.Button
    Friend WithEvents txtArvBem As System.Windows.Forms.TextBox
    Friend WithEvents lblArvBem As System.Windows.Forms.Label
    Friend WithEvents txtArvName As System.Windows.Forms.TextBox
    Friend WithEvents lblArvName As System.Windows.Forms.Label
    Friend WithEvents lblArvDat As System.Windows.Forms.Label
    Friend WithEvents lblEArfNr As System.Windows.Forms.Label
    Friend WithEvents lblVerfNr As System.Windows.Forms.Label
    Friend WithEvents tbUceHiebErsatz As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents uddDuArtOpti As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents rtbError As System.Windows.Forms.RichTextBox
    Friend WithEvents cbxEnergieholzLos As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private intFWJahr As Integer

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnZurVork As System.Windows.Forms.Button
    Friend WithEvents pnlAdr As System.Windows.Forms.Panel
    Friend WithEvents ucbAdr As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbHieb As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblHieb As System.Windows.Forms.Label
    Friend WithEvents lblHiebID As System.Windows.Forms.Label
    Friend WithEvents ucbHiebID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents tbpgvorInfo As System.Windows.Forms.TabPage
    Friend WithEvents tbpgvorBHD As System.Windows.Forms.TabPage
    Friend WithEvents tbpgvorGut As System.Windows.Forms.TabPage
    Friend WithEvents tbpgvorLos As System.Windows.Forms.TabPage
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held within Minimum to Maximum (0 to 100 unless changed).
    ''' Setting it in code outside that range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents nudAushieb As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSelVorK As System.Windows.Forms.Button
    Friend WithEvents btnworkVork As System.Windows.Forms.Button
    Friend WithEvents btnclearVork As System.Windows.Forms.Button
    Friend WithEvents grpMess As System.Windows.Forms.GroupBox
    Friend WithEvents btnSavetbpgBHD As System.Windows.Forms.Button
    Friend WithEvents lblSchaft As System.Windows.Forms.Label
    Friend WithEvents btnNewtbpgBHD As System.Windows.Forms.Button
    Friend WithEvents btnDeltbpgBHD As System.Windows.Forms.Button
    Friend WithEvents nudHbsfl As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHbsfl As System.Windows.Forms.Label
    Friend WithEvents lblha2 As System.Windows.Forms.Label
    Friend WithEvents lblBHDbis As System.Windows.Forms.Label
    Friend WithEvents lblBHDvon As System.Windows.Forms.Label
    Friend WithEvents ucbKoll As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btntoggleVork As System.Windows.Forms.Button
    ''' <summary>
    ''' UltraComboEditor is a value-list editor whose choices come from its Items, unlike the
    ''' grid-based UltraCombo.
    ''' </summary>
    Friend WithEvents ucbeStufenbr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpTeilkoll As System.Windows.Forms.GroupBox
    Friend WithEvents btndelBHD As System.Windows.Forms.Button
    Friend WithEvents btnnewBHD As System.Windows.Forms.Button
    ''' <summary>
    ''' The ucbelang controls are UltraComboEditor while the ucbgut controls are UltraCombo. Code
    ''' reading them must use the matching API: SelectedItem or Value for the first, SelectedRow or
    ''' Value for the second.
    ''' </summary>
    Friend WithEvents ucbelang11 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang12 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbgut12 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut11 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut13 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbePr1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblLang2 As System.Windows.Forms.Label
    Friend WithEvents lblGut3 As System.Windows.Forms.Label
    Friend WithEvents lblgut2 As System.Windows.Forms.Label
    Friend WithEvents lblGutPr1 As System.Windows.Forms.Label
    Friend WithEvents lblGut1 As System.Windows.Forms.Label
    Friend WithEvents lbllang1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbln2 As System.Windows.Forms.Label
    Friend WithEvents lbln3 As System.Windows.Forms.Label
    Friend WithEvents lbln4 As System.Windows.Forms.Label
    Friend WithEvents lbln1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBHD As System.Windows.Forms.Label
    ''' <summary>
    ''' UltraNumericEditor returns its Value as an Object, which can be DBNull or Nothing when
    ''' empty, so convert it with a check.
    ''' </summary>
    Friend WithEvents uneBHD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Declarations follow no numeric order of suffix; find a control by its full name.
    ''' </summary>
    Friend WithEvents ucbelang41 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang32 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang21 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang31 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang42 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbelang22 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbgut43 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut33 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut21 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut23 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut42 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut31 As Infragistics.Win.UltraWinGrid.UltraCombo

End Class
