' Declares the state of a Windows Forms form: one DataSet created with the form, several OleDb
' data adapters, each paired in some cases with a command builder, plain string, integer and
' Boolean fields, and grid, drop-down, list, label and button controls declared WithEvents. The
' constructor only runs InitializeComponent, and Dispose frees the component container before
' passing control to the base form.
Imports System
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Globalization.CultureInfo

Partial Public Class formKluppTrans
    Inherits System.Windows.Forms.Form

#Region "Variablen"
    ''' <summary>
    ''' Created together with the form, so it is never Nothing, unlike the adapters, builders and
    ''' relation below, which stay Nothing until assigned.
    ''' </summary>
    Dim dsKluppTrans As New DataSet

    Dim DataRelAdr As DataRelation
    Dim daKluppBHD As OleDbDataAdapter
    Dim daKluppHoehe As OleDbDataAdapter
    Dim dakluppDBHoehe As OleDbDataAdapter
    ''' <summary>
    ''' An OleDbCommandBuilder generates insert, update and delete commands for the adapter it is
    ''' attached to, which needs a SelectCommand returning a key column.
    ''' </summary>
    Dim dacbKluppBHD As OleDbCommandBuilder
    Dim dacbKluppHoehe As OleDbCommandBuilder
    Dim daM2KluppDatei As OleDbDataAdapter
    Dim dacbM2KluppDatei As OleDbCommandBuilder
    Dim daKluppTrans As OleDbDataAdapter
    Dim dacbKlupptrans As OleDbCommandBuilder
    Dim daAdr As OleDbDataAdapter
    Dim daFlur As OleDbDataAdapter
    Dim daKoll As OleDbDataAdapter
    Dim daHieb As OleDbDataAdapter
    Dim daBaum As OleDbDataAdapter
    Dim strjahr As String
    Dim stradrid As String
    Dim strflurst As String
    Dim strhieb As String
    Dim strvar As String
    Dim strhaving As String

    Dim intKalk As Integer
    Dim intDring As Integer
    Dim intNutz As Integer
    Dim intErh As Integer
    Dim intErhtemp As Integer
    Dim intStich As Integer
    Dim intStichtemp As Integer
    Dim intOpt As Integer
    Dim intSort As Integer
    Dim intStatus As Integer
    Dim intKoll As Integer
    Dim intselKoll As Integer
    Dim intSchaetzart As Integer
    Dim intVertBreit As Integer
    Dim intBHDRund As Integer
    Dim intHoehArt As Integer
    Dim intHoehArttemp As Integer
    Dim intHStufe As Integer
    Dim intHStufetemp As Integer
    Dim intFStufe As Integer
    Dim intEHSL As Integer
    Dim intEHSLtemp As Integer
    Dim intEHAushieb As Integer
    Dim intGTLang As Integer
    Dim intIDBHD As Integer
    ''' <summary>
    ''' Despite its int prefix this field is a Single, so it keeps fractional values.
    ''' </summary>
    Dim intmessh As Single

    Dim blnuddHieb As Boolean
    Dim strKluppNr As String
#End Region

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ugrKlupp As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddAdress As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddFlurst As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnZurtbctrlTrans As System.Windows.Forms.Button
    Friend WithEvents lblImpdat As Label
    Friend WithEvents lstKlupp As ListBox
    Friend WithEvents txtfilename As Label
    Friend WithEvents txtKluppNr As Label
    Friend WithEvents lblKluppNr As Label
    Friend WithEvents uddKollektiv As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnSaveTrans As Button
    Friend WithEvents uddHieb As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnExcelKluppTrans As Button
    Friend WithEvents btnPrintKluppTrans As Button
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents btnBaum As Button
    Friend WithEvents ugrBauml As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' Controls declared above are Nothing until InitializeComponent assigns them, and assigning a
    ''' WithEvents field is what attaches its Handles methods, so nothing may touch them before this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, that is on an explicit
        ' Dispose; the Nothing check covers a form with no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
