Partial Class formKluppTrans
    Inherits System.Windows.Forms.Form

    ' Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    ' Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    ' Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand33 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Transfer", -1)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dateiname")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KLuppNr")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kennung")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jahr")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft", -1, "uddAdress")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer", -1, "uddFlurst")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hieb", -1, "uddHieb")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Variante")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBaum")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKollektiv", -1, "uddKollektiv")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb1")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDatum")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VarInfo")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb2")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VorAdr", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDForstamt")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Staat")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bundesland")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStaat")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBL")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FB", -1)
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FB_Name")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DT_Bezeichnung")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BH_Name")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formKluppTrans))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Baumliste", -1)
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KLuppNr")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kennung")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHD_cm")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb int")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ugrKlupp = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.uddAdress = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.uddFlurst = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.btnZurtbctrlTrans = New System.Windows.Forms.Button()
        Me.lblImpdat = New System.Windows.Forms.Label()
        Me.lstKlupp = New System.Windows.Forms.ListBox()
        Me.txtfilename = New System.Windows.Forms.Label()
        Me.txtKluppNr = New System.Windows.Forms.Label()
        Me.lblKluppNr = New System.Windows.Forms.Label()
        Me.uddKollektiv = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.btnSaveTrans = New System.Windows.Forms.Button()
        Me.uddHieb = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.btnExcelKluppTrans = New System.Windows.Forms.Button()
        Me.btnPrintKluppTrans = New System.Windows.Forms.Button()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.btnBaum = New System.Windows.Forms.Button()
        Me.ugrBauml = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.ugrKlupp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddFlurst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddKollektiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddHieb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrBauml, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ugrKlupp
        '
        Me.ugrKlupp.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Appearance1.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKlupp.DisplayLayout.Appearance = Appearance1
        UltraGridColumn36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn36.Header.VisiblePosition = 0
        UltraGridColumn36.Hidden = True
        UltraGridColumn36.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn36.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn36.Width = 144
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn37.Header.VisiblePosition = 1
        UltraGridColumn37.Hidden = True
        UltraGridColumn37.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn37.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn38.Header.VisiblePosition = 2
        UltraGridColumn38.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn38.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn38.Width = 42
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn39.Header.VisiblePosition = 3
        UltraGridColumn39.NullText = ""
        UltraGridColumn39.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn39.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn39.Width = 43
        UltraGridColumn40.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn40.Header.Caption = "Forstamt"
        UltraGridColumn40.Header.VisiblePosition = 4
        UltraGridColumn40.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn40.Width = 139
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn41.Header.Caption = "Forstbetrieb"
        UltraGridColumn41.Header.VisiblePosition = 5
        UltraGridColumn41.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn42.Header.VisiblePosition = 6
        UltraGridColumn42.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn42.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn42.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
        UltraGridColumn42.Width = 53
        UltraGridColumn43.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn43.DefaultCellValue = "0"
        UltraGridColumn43.Header.VisiblePosition = 11
        UltraGridColumn43.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn43.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn43.Width = 54
        UltraGridColumn44.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn44.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn44.DefaultCellValue = "False"
        UltraGridColumn44.Header.VisiblePosition = 7
        UltraGridColumn44.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn44.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn44.Width = 49
        UltraGridColumn45.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn45.Header.VisiblePosition = 8
        UltraGridColumn45.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn45.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn45.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn45.Width = 65
        UltraGridColumn46.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn46.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn46.Header.VisiblePosition = 9
        UltraGridColumn46.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn46.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn46.Width = 59
        UltraGridColumn47.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn47.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn47.DefaultCellValue = "01.01.0001 00:00:00"
        UltraGridColumn47.Header.VisiblePosition = 10
        UltraGridColumn47.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn47.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn47.Width = 75
        UltraGridColumn48.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn48.Header.VisiblePosition = 12
        UltraGridColumn48.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn48.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn48.Width = 149
        UltraGridColumn49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn49.Header.VisiblePosition = 13
        UltraGridColumn49.Hidden = True
        UltraGridColumn49.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn49.RowLayoutColumnInfo.SpanY = 1
        UltraGridBand33.Columns.AddRange(New Object() {UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49})
        Me.ugrKlupp.DisplayLayout.BandsSerializer.Add(UltraGridBand33)
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.TextHAlignAsString = "Left"
        Me.ugrKlupp.DisplayLayout.CaptionAppearance = Appearance14
        Me.ugrKlupp.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance17.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrKlupp.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.Gray
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Appearance5.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrKlupp.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.ugrKlupp.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrKlupp.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrKlupp.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrKlupp.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.ugrKlupp.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrKlupp.DisplayLayout.Override.CellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKlupp.DisplayLayout.Override.DataErrorRowAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKlupp.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.ugrKlupp.DisplayLayout.Override.RowAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance11.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrKlupp.DisplayLayout.Override.SelectedCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Info
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.ugrKlupp.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.ugrKlupp.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrKlupp.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance13.BackColor = System.Drawing.SystemColors.Info
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.ugrKlupp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.ugrKlupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrKlupp.Location = New System.Drawing.Point(208, 80)
        Me.ugrKlupp.Name = "ugrKlupp"
        Me.ugrKlupp.Size = New System.Drawing.Size(712, 368)
        Me.ugrKlupp.TabIndex = 118
        Me.ugrKlupp.Text = "Datenbestände von der Kluppe"
        Me.ugrKlupp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'uddAdress
        '
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddAdress.DisplayLayout.Appearance = Appearance30
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.Width = 67
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn18.Header.VisiblePosition = 2
        UltraGridColumn18.Width = 68
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn19.Header.VisiblePosition = 1
        UltraGridColumn19.Width = 190
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn20.Header.VisiblePosition = 3
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn21.Header.VisiblePosition = 4
        UltraGridColumn21.Width = 142
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn22.Header.VisiblePosition = 5
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn23.Header.VisiblePosition = 6
        UltraGridColumn23.Hidden = True
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        Me.uddAdress.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.uddAdress.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddAdress.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.uddAdress.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddAdress.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance40
        Me.uddAdress.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance48.BackColor2 = System.Drawing.SystemColors.Control
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddAdress.DisplayLayout.GroupByBox.PromptAppearance = Appearance48
        Me.uddAdress.DisplayLayout.MaxColScrollRegions = 1
        Me.uddAdress.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddAdress.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.SystemColors.Highlight
        Appearance50.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddAdress.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.uddAdress.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddAdress.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Me.uddAdress.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddAdress.DisplayLayout.Override.CellAppearance = Appearance52
        Me.uddAdress.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddAdress.DisplayLayout.Override.CellPadding = 0
        Appearance53.BackColor = System.Drawing.SystemColors.Control
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.uddAdress.DisplayLayout.Override.GroupByRowAppearance = Appearance53
        Appearance54.TextHAlignAsString = "Left"
        Me.uddAdress.DisplayLayout.Override.HeaderAppearance = Appearance54
        Me.uddAdress.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddAdress.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.uddAdress.DisplayLayout.Override.RowAppearance = Appearance55
        Me.uddAdress.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddAdress.DisplayLayout.Override.TemplateAddRowAppearance = Appearance56
        Me.uddAdress.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddAdress.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddAdress.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddAdress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddAdress.Location = New System.Drawing.Point(232, 184)
        Me.uddAdress.Name = "uddAdress"
        Me.uddAdress.Size = New System.Drawing.Size(232, 88)
        Me.uddAdress.TabIndex = 119
        Me.uddAdress.Text = "UltraDropDown1"
        Me.uddAdress.Visible = False
        '
        'uddFlurst
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddFlurst.DisplayLayout.Appearance = Appearance2
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn24.Header.VisiblePosition = 0
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn25.Header.VisiblePosition = 1
        UltraGridColumn25.Width = 80
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.Width = 166
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn27.Header.VisiblePosition = 3
        UltraGridColumn28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn28.Header.VisiblePosition = 4
        UltraGridColumn28.Width = 158
        UltraGridBand11.Columns.AddRange(New Object() {UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28})
        Me.uddFlurst.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.uddFlurst.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddFlurst.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.uddFlurst.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddFlurst.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.uddFlurst.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance57.BackColor2 = System.Drawing.SystemColors.Control
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddFlurst.DisplayLayout.GroupByBox.PromptAppearance = Appearance57
        Me.uddFlurst.DisplayLayout.MaxColScrollRegions = 1
        Me.uddFlurst.DisplayLayout.MaxRowScrollRegions = 1
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddFlurst.DisplayLayout.Override.ActiveCellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Highlight
        Appearance60.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddFlurst.DisplayLayout.Override.ActiveRowAppearance = Appearance60
        Me.uddFlurst.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddFlurst.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Me.uddFlurst.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddFlurst.DisplayLayout.Override.CellAppearance = Appearance62
        Me.uddFlurst.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddFlurst.DisplayLayout.Override.CellPadding = 0
        Appearance63.BackColor = System.Drawing.SystemColors.Control
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.uddFlurst.DisplayLayout.Override.GroupByRowAppearance = Appearance63
        Appearance64.TextHAlignAsString = "Left"
        Me.uddFlurst.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.uddFlurst.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddFlurst.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.uddFlurst.DisplayLayout.Override.RowAppearance = Appearance65
        Me.uddFlurst.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddFlurst.DisplayLayout.Override.TemplateAddRowAppearance = Appearance66
        Me.uddFlurst.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddFlurst.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddFlurst.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddFlurst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddFlurst.Location = New System.Drawing.Point(256, 208)
        Me.uddFlurst.Name = "uddFlurst"
        Me.uddFlurst.Size = New System.Drawing.Size(232, 88)
        Me.uddFlurst.TabIndex = 120
        Me.uddFlurst.Text = "UltraDropDown1"
        Me.uddFlurst.Visible = False
        '
        'btnZurtbctrlTrans
        '
        Me.btnZurtbctrlTrans.AccessibleDescription = ""
        Me.btnZurtbctrlTrans.AccessibleName = ""
        Me.btnZurtbctrlTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurtbctrlTrans.Image = CType(resources.GetObject("btnZurtbctrlTrans.Image"), System.Drawing.Image)
        Me.btnZurtbctrlTrans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnZurtbctrlTrans.Location = New System.Drawing.Point(8, 464)
        Me.btnZurtbctrlTrans.Name = "btnZurtbctrlTrans"
        Me.btnZurtbctrlTrans.Size = New System.Drawing.Size(88, 24)
        Me.btnZurtbctrlTrans.TabIndex = 121
        Me.btnZurtbctrlTrans.Tag = ""
        Me.btnZurtbctrlTrans.Text = "  &zurück"
        '
        'lblImpdat
        '
        Me.lblImpdat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpdat.Location = New System.Drawing.Point(16, 8)
        Me.lblImpdat.Name = "lblImpdat"
        Me.lblImpdat.Size = New System.Drawing.Size(176, 24)
        Me.lblImpdat.TabIndex = 122
        Me.lblImpdat.Text = "Dateiname des Imports:"
        Me.lblImpdat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstKlupp
        '
        Me.lstKlupp.Location = New System.Drawing.Point(8, 80)
        Me.lstKlupp.Name = "lstKlupp"
        Me.lstKlupp.Size = New System.Drawing.Size(184, 368)
        Me.lstKlupp.TabIndex = 124
        '
        'txtfilename
        '
        Me.txtfilename.BackColor = System.Drawing.Color.White
        Me.txtfilename.Enabled = False
        Me.txtfilename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfilename.Location = New System.Drawing.Point(8, 40)
        Me.txtfilename.Name = "txtfilename"
        Me.txtfilename.Size = New System.Drawing.Size(184, 24)
        Me.txtfilename.TabIndex = 125
        Me.txtfilename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKluppNr
        '
        Me.txtKluppNr.BackColor = System.Drawing.Color.White
        Me.txtKluppNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKluppNr.Location = New System.Drawing.Point(216, 40)
        Me.txtKluppNr.Name = "txtKluppNr"
        Me.txtKluppNr.Size = New System.Drawing.Size(120, 24)
        Me.txtKluppNr.TabIndex = 127
        Me.txtKluppNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKluppNr
        '
        Me.lblKluppNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKluppNr.Location = New System.Drawing.Point(216, 8)
        Me.lblKluppNr.Name = "lblKluppNr"
        Me.lblKluppNr.Size = New System.Drawing.Size(120, 24)
        Me.lblKluppNr.TabIndex = 126
        Me.lblKluppNr.Text = "Kluppen-Nummer:"
        Me.lblKluppNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uddKollektiv
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddKollektiv.DisplayLayout.Appearance = Appearance18
        Me.uddKollektiv.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddKollektiv.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.uddKollektiv.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddKollektiv.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.uddKollektiv.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddKollektiv.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.uddKollektiv.DisplayLayout.MaxColScrollRegions = 1
        Me.uddKollektiv.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddKollektiv.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddKollektiv.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.uddKollektiv.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddKollektiv.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Me.uddKollektiv.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddKollektiv.DisplayLayout.Override.CellAppearance = Appearance3
        Me.uddKollektiv.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddKollektiv.DisplayLayout.Override.CellPadding = 0
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.uddKollektiv.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance32.TextHAlignAsString = "Left"
        Me.uddKollektiv.DisplayLayout.Override.HeaderAppearance = Appearance32
        Me.uddKollektiv.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddKollektiv.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.uddKollektiv.DisplayLayout.Override.RowAppearance = Appearance35
        Me.uddKollektiv.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddKollektiv.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.uddKollektiv.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddKollektiv.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddKollektiv.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddKollektiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddKollektiv.Location = New System.Drawing.Point(584, 200)
        Me.uddKollektiv.Name = "uddKollektiv"
        Me.uddKollektiv.Size = New System.Drawing.Size(232, 88)
        Me.uddKollektiv.TabIndex = 128
        Me.uddKollektiv.Text = "UltraDropDown1"
        Me.uddKollektiv.Visible = False
        '
        'btnSaveTrans
        '
        Me.btnSaveTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveTrans.Image = CType(resources.GetObject("btnSaveTrans.Image"), System.Drawing.Image)
        Me.btnSaveTrans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveTrans.Location = New System.Drawing.Point(208, 464)
        Me.btnSaveTrans.Name = "btnSaveTrans"
        Me.btnSaveTrans.Size = New System.Drawing.Size(88, 24)
        Me.btnSaveTrans.TabIndex = 129
        Me.btnSaveTrans.Text = "    &speichern"
        '
        'uddHieb
        '
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddHieb.DisplayLayout.Appearance = Appearance41
        Me.uddHieb.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddHieb.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.uddHieb.DisplayLayout.GroupByBox.Appearance = Appearance42
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddHieb.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.uddHieb.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddHieb.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.uddHieb.DisplayLayout.MaxColScrollRegions = 1
        Me.uddHieb.DisplayLayout.MaxRowScrollRegions = 1
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddHieb.DisplayLayout.Override.ActiveCellAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Highlight
        Appearance46.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddHieb.DisplayLayout.Override.ActiveRowAppearance = Appearance46
        Me.uddHieb.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddHieb.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Me.uddHieb.DisplayLayout.Override.CardAreaAppearance = Appearance47
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddHieb.DisplayLayout.Override.CellAppearance = Appearance29
        Me.uddHieb.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddHieb.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.uddHieb.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Left"
        Me.uddHieb.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.uddHieb.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddHieb.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.uddHieb.DisplayLayout.Override.RowAppearance = Appearance27
        Me.uddHieb.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddHieb.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.uddHieb.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddHieb.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddHieb.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddHieb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddHieb.Location = New System.Drawing.Point(288, 240)
        Me.uddHieb.Name = "uddHieb"
        Me.uddHieb.Size = New System.Drawing.Size(232, 88)
        Me.uddHieb.TabIndex = 130
        Me.uddHieb.Text = "UltraDropDown1"
        Me.uddHieb.Visible = False
        '
        'btnExcelKluppTrans
        '
        Me.btnExcelKluppTrans.Image = CType(resources.GetObject("btnExcelKluppTrans.Image"), System.Drawing.Image)
        Me.btnExcelKluppTrans.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExcelKluppTrans.Location = New System.Drawing.Point(732, 464)
        Me.btnExcelKluppTrans.Name = "btnExcelKluppTrans"
        Me.btnExcelKluppTrans.Size = New System.Drawing.Size(96, 24)
        Me.btnExcelKluppTrans.TabIndex = 131
        Me.btnExcelKluppTrans.Text = "&Excel Export"
        Me.btnExcelKluppTrans.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrintKluppTrans
        '
        Me.btnPrintKluppTrans.Image = CType(resources.GetObject("btnPrintKluppTrans.Image"), System.Drawing.Image)
        Me.btnPrintKluppTrans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintKluppTrans.Location = New System.Drawing.Point(832, 464)
        Me.btnPrintKluppTrans.Name = "btnPrintKluppTrans"
        Me.btnPrintKluppTrans.Size = New System.Drawing.Size(88, 24)
        Me.btnPrintKluppTrans.TabIndex = 132
        Me.btnPrintKluppTrans.Text = "&drucken"
        '
        'btnBaum
        '
        Me.btnBaum.Image = CType(resources.GetObject("btnBaum.Image"), System.Drawing.Image)
        Me.btnBaum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBaum.Location = New System.Drawing.Point(584, 464)
        Me.btnBaum.Name = "btnBaum"
        Me.btnBaum.Size = New System.Drawing.Size(144, 24)
        Me.btnBaum.TabIndex = 133
        Me.btnBaum.Text = "&Baumliste drucken"
        '
        'ugrBauml
        '
        Me.ugrBauml.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBauml.DisplayLayout.Appearance = Appearance36
        UltraGridColumn29.Header.VisiblePosition = 0
        UltraGridColumn30.Header.VisiblePosition = 1
        UltraGridColumn31.Header.VisiblePosition = 2
        UltraGridColumn31.Width = 66
        UltraGridColumn32.Header.VisiblePosition = 3
        Appearance67.TextHAlignAsString = "Right"
        UltraGridColumn33.CellAppearance = Appearance67
        UltraGridColumn33.Header.VisiblePosition = 4
        UltraGridColumn34.Header.VisiblePosition = 5
        UltraGridBand12.Columns.AddRange(New Object() {UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34})
        Me.ugrBauml.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.TextHAlignAsString = "Left"
        Me.ugrBauml.DisplayLayout.CaptionAppearance = Appearance15
        Me.ugrBauml.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance16.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrBauml.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance68.BorderColor = System.Drawing.Color.Gray
        Appearance68.ForeColor = System.Drawing.Color.Blue
        Appearance68.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrBauml.DisplayLayout.Override.ActiveRowAppearance = Appearance68
        Me.ugrBauml.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrBauml.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrBauml.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrBauml.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Me.ugrBauml.DisplayLayout.Override.CardAreaAppearance = Appearance69
        Appearance70.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrBauml.DisplayLayout.Override.CellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBauml.DisplayLayout.Override.DataErrorRowAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBauml.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance72
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.ugrBauml.DisplayLayout.Override.RowAppearance = Appearance73
        Me.ugrBauml.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Appearance74.BackColor = System.Drawing.SystemColors.Highlight
        Appearance74.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance74.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrBauml.DisplayLayout.Override.SelectedCellAppearance = Appearance74
        Appearance31.BackColor = System.Drawing.SystemColors.Info
        Appearance31.ForeColor = System.Drawing.Color.Blue
        Me.ugrBauml.DisplayLayout.Override.SelectedRowAppearance = Appearance31
        Me.ugrBauml.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrBauml.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance34.BackColor = System.Drawing.SystemColors.Info
        Appearance34.ForeColor = System.Drawing.Color.Black
        Me.ugrBauml.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.ugrBauml.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrBauml.Location = New System.Drawing.Point(328, 120)
        Me.ugrBauml.Name = "ugrBauml"
        Me.ugrBauml.Size = New System.Drawing.Size(584, 264)
        Me.ugrBauml.TabIndex = 135
        Me.ugrBauml.Text = "Baumliste"
        Me.ugrBauml.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrBauml.Visible = False
        '
        'formKluppTrans
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(932, 510)
        Me.ControlBox = False
        Me.Controls.Add(Me.ugrBauml)
        Me.Controls.Add(Me.btnBaum)
        Me.Controls.Add(Me.btnExcelKluppTrans)
        Me.Controls.Add(Me.btnPrintKluppTrans)
        Me.Controls.Add(Me.uddHieb)
        Me.Controls.Add(Me.btnSaveTrans)
        Me.Controls.Add(Me.uddKollektiv)
        Me.Controls.Add(Me.txtKluppNr)
        Me.Controls.Add(Me.lblKluppNr)
        Me.Controls.Add(Me.txtfilename)
        Me.Controls.Add(Me.lstKlupp)
        Me.Controls.Add(Me.lblImpdat)
        Me.Controls.Add(Me.btnZurtbctrlTrans)
        Me.Controls.Add(Me.uddFlurst)
        Me.Controls.Add(Me.uddAdress)
        Me.Controls.Add(Me.ugrKlupp)
        Me.Location = New System.Drawing.Point(300, 80)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formKluppTrans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zuordnung der Kennung aus der Datei zu Flurstücken / Hieben"
        CType(Me.ugrKlupp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddFlurst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddKollektiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHieb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrBauml, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
