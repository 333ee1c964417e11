' Declares the state of an administration form derived from System.Windows.Forms.Form: one OleDb
' data adapter per edited table, OleDbCommandBuilder fields paired with the default-tariff
' adapters, and the tab pages, grids, drop-downs and print and Excel buttons that display the
' data. An adapter's Fill loads rows from the database into a DataSet table, and its Update writes
' changed rows back. No adapter or builder is created in these declarations, so every field stays
' Nothing until it is assigned, and any code that uses one must run after that assignment.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports Microsoft.Office.Interop.Access.Dao
#Region "Option Imports"
Imports ORM.Schaftwand.DBService
Imports Infragistics.Win.UltraWinGrid
Imports S82Classes.clsDBErweiterung
Imports libHESchaft
Imports S82Classes
#End Region
Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

#Region "Declare "

#Region "Tabellen DataAdapter"

    ''' <summary>
    ''' There is only one relation field, so it holds at most one parent-child link between DataSet
    ''' tables at a time. Assigning a new relation replaces the reference but does not remove the
    ''' old relation from any DataSet it was already added to.
    ''' </summary>
    Private myDataRelation As DataRelation

    ''' <summary>
    ''' An adapter without a command builder or explicit Insert, Update and Delete commands can
    ''' still Fill its table. Calling Update with modified, added or deleted rows then throws an
    ''' InvalidOperationException, because the matching command is missing.
    ''' </summary>
    Private daBiomassKompBA As OleDbDataAdapter
    Private daBiomassKompKoef As OleDbDataAdapter
    Private daStoffgehaltBA As OleDbDataAdapter
    Private daStoffgehaltKoef As OleDbDataAdapter
    Private daStaat As OleDbDataAdapter
    Private daBL As OleDbDataAdapter
    Private daLandSpez As OleDbDataAdapter
    Private daMasch As OleDbDataAdapter
    Private daLohnStunde As OleDbDataAdapter
    Private daLohnTarif As OleDbDataAdapter
    Private daEinheitLohn As OleDbDataAdapter
    Private daLohnNebenkosten As OleDbDataAdapter
    Private daTarifSeillinie As OleDbDataAdapter
    Private daForstamt As OleDbDataAdapter
    Private daUmrechn As OleDbDataAdapter
    Private daHKS As OleDbDataAdapter
    Private daEST As OleDbDataAdapter
    Private daGuete As OleDbDataAdapter
    Private daHKSSorte As OleDbDataAdapter
    Private daMess As OleDbDataAdapter
    Private daBaMess As OleDbDataAdapter
    Private daTeilarbeit As OleDbDataAdapter
    Private daBenutz As OleDbDataAdapter
    Private daUGRP As OleDbDataAdapter
    Private daBazu As OleDbDataAdapter
    Private daAbschlag As OleDbDataAdapter
    Private daGQual As OleDbDataAdapter
    Private daMWSTSatz As OleDbDataAdapter
    Private daZahlbed As OleDbDataAdapter
    Private daBaKoll As OleDbDataAdapter
    'Dynamische Listen
    Private daELDATBA As OleDbDataAdapter
    Private daELDATGuete As OleDbDataAdapter
    Private daELDATSTKL As OleDbDataAdapter
    Private daELDATStaat As OleDbDataAdapter
    Private daELDATBL As OleDbDataAdapter

    'Tabellen der Defaulttarife
    Private daDefM6EinheitStueck As OleDbDataAdapter
    ''' <summary>
    ''' This adapter, the one before it and the next two have no paired command builder field,
    ''' unlike every daDef1Tarif adapter below.
    ''' </summary>
    Private daSortiment As OleDbDataAdapter
    Private daEinheitBezug As OleDbDataAdapter
    Private daDefM6EinheitZeit As OleDbDataAdapter
    Private daDef1TarifStueck As OleDbDataAdapter
    ''' <summary>
    ''' An OleDbCommandBuilder generates insert, update and delete commands from its adapter's
    ''' SELECT. That SELECT must therefore read a single table and return a primary key or unique
    ''' column. Each daDef1Tarif adapter is followed by its own builder, twelve pairs in all.
    ''' </summary>
    Private dcbDef1TarifStueck As OleDbCommandBuilder
    Private daDef1TarifStueckWert As OleDbDataAdapter
    Private dcbDef1TarifStueckWert As OleDbCommandBuilder
    Private daDef1TarifZeit As OleDbDataAdapter
    Private dcbDef1TarifZeit As OleDbCommandBuilder
    Private daDef1TarifZeitWert As OleDbDataAdapter
    Private dcbDef1TarifZeitWert As OleDbCommandBuilder

    ''' <summary>
    ''' The KSV, MGV, WIND and WV tariff tables each have a second adapter for a Zusatz or Stufe
    ''' table. Both adapters in every pair get a builder, so changes to either table can be written
    ''' back on their own.
    ''' </summary>
    Private daDef1TarifTabKSV As OleDbDataAdapter
    Private dcbDef1TarifTabKSV As OleDbCommandBuilder
    Private daDef1TarifTabKSVZusatz As OleDbDataAdapter
    Private dcbDef1TarifTabKSVZusatz As OleDbCommandBuilder
    Private daDef1TarifTabMGV As OleDbDataAdapter
    Private dcbDef1TarifTabMGV As OleDbCommandBuilder
    Private daDef1TarifTabMGVStufe As OleDbDataAdapter
    Private dcbDef1TarifTabMGVStufe As OleDbCommandBuilder
    Private daDef1TarifTabWIND As OleDbDataAdapter
    Private dcbDef1TarifTabWIND As OleDbCommandBuilder
    Private daDef1TarifTabWINDStufe As OleDbDataAdapter
    Private dcbDef1TarifTabWINDStufe As OleDbCommandBuilder
    Private daDef1TarifTabWV As OleDbDataAdapter
    Private dcbDef1TarifTabWV As OleDbCommandBuilder
    Private daDef1TarifTabWVStufe As OleDbDataAdapter
    Private dcbDef1TarifTabWVStufe As OleDbCommandBuilder
#End Region 'Tabellen DataAdapter

    Private strhaving As String

#End Region


    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Assigning a
    ''' different control to such a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents btnExceltbpgWINDStufe As System.Windows.Forms.Button
    Friend WithEvents btnPrintbpgWINDStufe As System.Windows.Forms.Button
    Friend WithEvents ugrWINDStufe As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugrWVStufe As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnExceltbpgWVStufe As System.Windows.Forms.Button
    Friend WithEvents btnPrinttbpgWVStufe As System.Windows.Forms.Button
    Friend WithEvents tabBiomassKompBA As System.Windows.Forms.TabPage
    Friend WithEvents dgvDefBiomassKompBA As System.Windows.Forms.DataGridView
    Friend WithEvents tabBiomassKoef As System.Windows.Forms.TabPage
    Friend WithEvents dgvDefBiomassKompKoef As System.Windows.Forms.DataGridView
    Friend WithEvents tabDefStoffgehaltBA As System.Windows.Forms.TabPage
    Friend WithEvents dgvDefStoffgehaltBA As System.Windows.Forms.DataGridView
    Friend WithEvents tabStoffgehaltKoef As System.Windows.Forms.TabPage
    Friend WithEvents dgvDefStoffgehaltKoef As System.Windows.Forms.DataGridView
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnZurtbctrladmin As System.Windows.Forms.Button
    Friend WithEvents tbpgBenutz As System.Windows.Forms.TabPage
    Friend WithEvents tbpgGuete As System.Windows.Forms.TabPage
    Friend WithEvents tbpgStaat As System.Windows.Forms.TabPage
    Friend WithEvents tbpgBaumzu As System.Windows.Forms.TabPage
    ''' <summary>
    ''' An adapter whose commands use a closed connection opens it for Fill or Update and closes it
    ''' again afterwards. Single adapter calls therefore need no manual Open.
    ''' </summary>
    Friend WithEvents DbConnection1 As OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As OleDbDataAdapter
    ''' <summary>
    ''' DsBestart1, DataSet11 and DataSet41 are typed DataSets. Fill matches result columns to their
    ''' schema by name, and with the default MissingSchemaAction a differently named column is added
    ''' rather than filling the typed one.
    ''' </summary>
    Friend WithEvents DsBestart1 As dsBestart
    Friend WithEvents ugrStaat As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgStaat As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgStaat As System.Windows.Forms.Button
    Friend WithEvents DataSet11 As DataSet1
    Friend WithEvents tbpgHKS As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTeilarbeit As System.Windows.Forms.TabPage
    Friend WithEvents tbpgMess As System.Windows.Forms.TabPage
    Friend WithEvents btnPrinttbpgHKS As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgHKS As System.Windows.Forms.Button
    Friend WithEvents btnPrinttbpgMess As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgMess As System.Windows.Forms.Button
    Friend WithEvents ugrMess As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' An UltraDropDown assigned as a grid column's ValueList shows a list of choices and maps each
    ''' stored value to its display text.
    ''' </summary>
    Friend WithEvents uddMess As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddHKSKlasse As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents tbpgKoll As System.Windows.Forms.TabPage
    Friend WithEvents ugrKoll As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgKoll As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgKoll As System.Windows.Forms.Button
    Friend WithEvents ugrAbschlag As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' One exporter instance can serve every grid, since each Export call names the grid it writes.
    ''' </summary>
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents DataSet41 As DataSet4
    Friend WithEvents OleDbSelectCommand1 As OleDbCommand
    Friend WithEvents uddELGuete As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddELSTKL As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents uddELDATStaat As Infragistics.Win.UltraWinGrid.UltraDropDown
End Class
