Partial Class formadmin
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand(" Def1ZuAbschlagEH", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abschlagsbezeichnung")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit", -1, "uddEHAbschlag")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GueteID", -1, "uddGuete")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout10 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand19 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDmin_cmmR")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM5EinheitAbschlag", -1)
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHAbschlag", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand21 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1BaKollektiv", -1)
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKollektiv")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kollektivart")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBaumKoll")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout11 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand22 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand23 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("EL_Staerkeklasse", -1)
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STKLKEY")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STKL")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.uddHKSSorte.DisplayMember = "HKSSorte"
        Me.uddHKSSorte.Location = New System.Drawing.Point(392, 136)
        Me.uddHKSSorte.Name = "uddHKSSorte"
        Me.uddHKSSorte.Size = New System.Drawing.Size(256, 128)
        Me.uddHKSSorte.TabIndex = 24
        Me.uddHKSSorte.Text = "UltraDropDown1"
        Me.uddHKSSorte.ValueMember = "IDHKSSO"
        Me.uddHKSSorte.Visible = False
        '
        'tbpgAbschlag
        '
        Me.tbpgAbschlag.BackColor = System.Drawing.Color.Transparent
        Me.tbpgAbschlag.Controls.Add(Me.ugrAbschlag)
        Me.tbpgAbschlag.Controls.Add(Me.uddGuete)
        Me.tbpgAbschlag.Controls.Add(Me.btnPrinttbpgAbschlag)
        Me.tbpgAbschlag.Controls.Add(Me.btnExceltbpgAbschlag)
        Me.tbpgAbschlag.Controls.Add(Me.uddEHAbschlag)
        Me.tbpgAbschlag.Location = New System.Drawing.Point(4, 58)
        Me.tbpgAbschlag.Name = "tbpgAbschlag"
        Me.tbpgAbschlag.Size = New System.Drawing.Size(992, 592)
        Me.tbpgAbschlag.TabIndex = 21
        Me.tbpgAbschlag.Text = "GüteAbschlag"
        Me.tbpgAbschlag.UseVisualStyleBackColor = True
        '
        'ugrAbschlag
        '
        Me.ugrAbschlag.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance73.BackColor = System.Drawing.SystemColors.Control
        Appearance73.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrAbschlag.DisplayLayout.Appearance = Appearance73
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(59, 0)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(79, 0)
        UltraGridColumn3.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(61, 0)
        UltraGridColumn4.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridBand13.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        UltraGridBand13.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ugrAbschlag.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Appearance76.FontData.BoldAsString = "True"
        Me.ugrAbschlag.DisplayLayout.CaptionAppearance = Appearance76
        Appearance51.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrAbschlag.DisplayLayout.Override.ActiveCellAppearance = Appearance51
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance54.BorderColor = System.Drawing.Color.Gray
        Appearance54.ForeColor = System.Drawing.Color.Blue
        Appearance54.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrAbschlag.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.ugrAbschlag.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrAbschlag.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrAbschlag.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrAbschlag.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Me.ugrAbschlag.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance75.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrAbschlag.DisplayLayout.Override.CellAppearance = Appearance75
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrAbschlag.DisplayLayout.Override.DataErrorRowAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrAbschlag.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance57
        Me.ugrAbschlag.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.ugrAbschlag.DisplayLayout.Override.RowAppearance = Appearance53
        Me.ugrAbschlag.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance77.BackColor = System.Drawing.SystemColors.Highlight
        Appearance77.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance77.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrAbschlag.DisplayLayout.Override.SelectedCellAppearance = Appearance77
        Appearance58.BackColor = System.Drawing.SystemColors.Info
        Appearance58.ForeColor = System.Drawing.Color.Blue
        Me.ugrAbschlag.DisplayLayout.Override.SelectedRowAppearance = Appearance58
        Me.ugrAbschlag.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrAbschlag.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance40.BackColor = System.Drawing.SystemColors.Info
        Appearance40.ForeColor = System.Drawing.Color.Black
        Me.ugrAbschlag.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.ugrAbschlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout10.Appearance = Appearance64
        UltraGridColumn38.DefaultCellValue = "0"
        UltraGridColumn38.Header.VisiblePosition = 0
        UltraGridColumn38.MaskInput = ""
        UltraGridColumn38.Width = 63
        UltraGridColumn39.Header.VisiblePosition = 1
        UltraGridColumn39.Width = 339
        UltraGridBand14.Columns.AddRange(New Object() {UltraGridColumn38, UltraGridColumn39})
        UltraGridLayout10.BandsSerializer.Add(UltraGridBand14)
        UltraGridLayout10.Key = "test"
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout10.Override.ActiveRowAppearance = Appearance31
        UltraGridLayout10.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout10.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout10.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout10.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance42.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout10.Override.CardAreaAppearance = Appearance42
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout10.Override.DataErrorRowAppearance = Appearance63
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout10.Override.DataErrorRowSelectorAppearance = Appearance41
        Appearance65.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout10.Override.RowAppearance = Appearance65
        Appearance45.BackColor = System.Drawing.SystemColors.Highlight
        Appearance45.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout10.Override.SelectedCellAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Info
        Appearance46.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout10.Override.SelectedRowAppearance = Appearance46
        UltraGridLayout10.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout10.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance43.BackColor = System.Drawing.SystemColors.Info
        Appearance43.ForeColor = System.Drawing.Color.Black
        UltraGridLayout10.Override.TemplateAddRowAppearance = Appearance43
        Me.ugrAbschlag.Layouts.Add(UltraGridLayout10)
        Me.ugrAbschlag.Location = New System.Drawing.Point(24, 24)
        Me.ugrAbschlag.Name = "ugrAbschlag"
        Me.ugrAbschlag.Size = New System.Drawing.Size(378, 537)
        Me.ugrAbschlag.TabIndex = 29
        Me.ugrAbschlag.Text = "Güte-Abschläge verwalten"
        Me.ugrAbschlag.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'uddGuete
        '
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddGuete.DisplayLayout.Appearance = Appearance66
        UltraGridColumn40.Header.VisiblePosition = 0
        UltraGridColumn41.Header.VisiblePosition = 1
        UltraGridColumn41.Width = 55
        UltraGridColumn42.Header.VisiblePosition = 3
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.VisiblePosition = 2
        UltraGridColumn43.Hidden = True
        UltraGridColumn44.Header.VisiblePosition = 5
        UltraGridColumn44.Width = 55
        UltraGridColumn45.Header.VisiblePosition = 4
        UltraGridColumn45.Hidden = True
        UltraGridColumn46.Header.VisiblePosition = 6
        UltraGridBand19.Columns.AddRange(New Object() {UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46})
        Me.uddGuete.DisplayLayout.BandsSerializer.Add(UltraGridBand19)
        Me.uddGuete.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddGuete.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.uddGuete.DisplayLayout.GroupByBox.Appearance = Appearance67
        Appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddGuete.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance68
        Me.uddGuete.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance69.BackColor2 = System.Drawing.SystemColors.Control
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddGuete.DisplayLayout.GroupByBox.PromptAppearance = Appearance69
        Me.uddGuete.DisplayLayout.MaxColScrollRegions = 1
        Me.uddGuete.DisplayLayout.MaxRowScrollRegions = 1
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddGuete.DisplayLayout.Override.ActiveCellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.SystemColors.Highlight
        Appearance71.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddGuete.DisplayLayout.Override.ActiveRowAppearance = Appearance71
        Me.uddGuete.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddGuete.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Me.uddGuete.DisplayLayout.Override.CardAreaAppearance = Appearance72
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddGuete.DisplayLayout.Override.CellAppearance = Appearance74
        Me.uddGuete.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddGuete.DisplayLayout.Override.CellPadding = 0
        Appearance78.BackColor = System.Drawing.SystemColors.Control
        Appearance78.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance78.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance78.BorderColor = System.Drawing.SystemColors.Window
        Me.uddGuete.DisplayLayout.Override.GroupByRowAppearance = Appearance78
        Appearance79.TextHAlignAsString = "Left"
        Me.uddGuete.DisplayLayout.Override.HeaderAppearance = Appearance79
        Me.uddGuete.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddGuete.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Me.uddGuete.DisplayLayout.Override.RowAppearance = Appearance80
        Me.uddGuete.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddGuete.DisplayLayout.Override.TemplateAddRowAppearance = Appearance81
        Me.uddGuete.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddGuete.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddGuete.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddGuete.DisplayMember = "Guete"
        Me.uddGuete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddGuete.Location = New System.Drawing.Point(568, 240)
        Me.uddGuete.Name = "uddGuete"
        Me.uddGuete.Size = New System.Drawing.Size(232, 96)
        Me.uddGuete.TabIndex = 28
        Me.uddGuete.Text = "UltraDropDown1"
        Me.uddGuete.ValueMember = "ID"
        Me.uddGuete.Visible = False
        '
        'btnPrinttbpgAbschlag
        '
        Me.btnPrinttbpgAbschlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgAbschlag.Image = CType(resources.GetObject("btnPrinttbpgAbschlag.Image"), System.Drawing.Image)
        Me.btnPrinttbpgAbschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgAbschlag.Location = New System.Drawing.Point(896, 556)
        Me.btnPrinttbpgAbschlag.Name = "btnPrinttbpgAbschlag"
        Me.btnPrinttbpgAbschlag.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgAbschlag.TabIndex = 26
        Me.btnPrinttbpgAbschlag.Text = "drucken"
        '
        'btnExceltbpgAbschlag
        '
        Me.btnExceltbpgAbschlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgAbschlag.Image = CType(resources.GetObject("btnExceltbpgAbschlag.Image"), System.Drawing.Image)
        Me.btnExceltbpgAbschlag.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgAbschlag.Location = New System.Drawing.Point(798, 556)
        Me.btnExceltbpgAbschlag.Name = "btnExceltbpgAbschlag"
        Me.btnExceltbpgAbschlag.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgAbschlag.TabIndex = 25
        Me.btnExceltbpgAbschlag.Text = "Excel Export"
        Me.btnExceltbpgAbschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddEHAbschlag
        '
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddEHAbschlag.DisplayLayout.Appearance = Appearance82
        UltraGridColumn47.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn47.Header.VisiblePosition = 0
        UltraGridColumn47.Width = 90
        UltraGridColumn48.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn48.Header.VisiblePosition = 1
        UltraGridColumn48.Width = 199
        UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn47, UltraGridColumn48})
        Me.uddEHAbschlag.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Me.uddEHAbschlag.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddEHAbschlag.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEHAbschlag.DisplayLayout.GroupByBox.Appearance = Appearance83
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEHAbschlag.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance84
        Me.uddEHAbschlag.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance85.BackColor2 = System.Drawing.SystemColors.Control
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEHAbschlag.DisplayLayout.GroupByBox.PromptAppearance = Appearance85
        Me.uddEHAbschlag.DisplayLayout.MaxColScrollRegions = 1
        Me.uddEHAbschlag.DisplayLayout.MaxRowScrollRegions = 1
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddEHAbschlag.DisplayLayout.Override.ActiveCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.SystemColors.Highlight
        Appearance87.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddEHAbschlag.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.uddEHAbschlag.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEHAbschlag.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Me.uddEHAbschlag.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Appearance89.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddEHAbschlag.DisplayLayout.Override.CellAppearance = Appearance89
        Me.uddEHAbschlag.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddEHAbschlag.DisplayLayout.Override.CellPadding = 0
        Appearance90.BackColor = System.Drawing.SystemColors.Control
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEHAbschlag.DisplayLayout.Override.GroupByRowAppearance = Appearance90
        Appearance91.TextHAlignAsString = "Left"
        Me.uddEHAbschlag.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.uddEHAbschlag.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddEHAbschlag.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.uddEHAbschlag.DisplayLayout.Override.RowAppearance = Appearance92
        Me.uddEHAbschlag.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance93.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddEHAbschlag.DisplayLayout.Override.TemplateAddRowAppearance = Appearance93
        Me.uddEHAbschlag.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddEHAbschlag.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddEHAbschlag.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddEHAbschlag.DisplayMember = "Einheit"
        Me.uddEHAbschlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEHAbschlag.Location = New System.Drawing.Point(560, 40)
        Me.uddEHAbschlag.Name = "uddEHAbschlag"
        Me.uddEHAbschlag.Size = New System.Drawing.Size(280, 168)
        Me.uddEHAbschlag.TabIndex = 27
        Me.uddEHAbschlag.Text = "UltraDropDown1"
        Me.uddEHAbschlag.ValueMember = "IDEHAbschlag"
        Me.uddEHAbschlag.Visible = False
        '
        'tbpgKoll
        '
        Me.tbpgKoll.BackColor = System.Drawing.Color.Transparent
        Me.tbpgKoll.Controls.Add(Me.btnPrinttbpgKoll)
        Me.tbpgKoll.Controls.Add(Me.btnExceltbpgKoll)
        Me.tbpgKoll.Controls.Add(Me.ugrKoll)
        Me.tbpgKoll.Location = New System.Drawing.Point(4, 58)
        Me.tbpgKoll.Name = "tbpgKoll"
        Me.tbpgKoll.Size = New System.Drawing.Size(992, 592)
        Me.tbpgKoll.TabIndex = 26
        Me.tbpgKoll.Text = "Kollektiv"
        Me.tbpgKoll.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgKoll
        '
        Me.btnPrinttbpgKoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgKoll.Image = CType(resources.GetObject("btnPrinttbpgKoll.Image"), System.Drawing.Image)
        Me.btnPrinttbpgKoll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgKoll.Location = New System.Drawing.Point(896, 555)
        Me.btnPrinttbpgKoll.Name = "btnPrinttbpgKoll"
        Me.btnPrinttbpgKoll.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgKoll.TabIndex = 19
        Me.btnPrinttbpgKoll.Text = "drucken"
        '
        'btnExceltbpgKoll
        '
        Me.btnExceltbpgKoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgKoll.Image = CType(resources.GetObject("btnExceltbpgKoll.Image"), System.Drawing.Image)
        Me.btnExceltbpgKoll.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgKoll.Location = New System.Drawing.Point(798, 555)
        Me.btnExceltbpgKoll.Name = "btnExceltbpgKoll"
        Me.btnExceltbpgKoll.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgKoll.TabIndex = 18
        Me.btnExceltbpgKoll.Text = "Excel Export"
        Me.btnExceltbpgKoll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrKoll
        '
        Me.ugrKoll.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrKoll.DisplayLayout.Appearance = Appearance94
        UltraGridColumn49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn49.Header.VisiblePosition = 0
        UltraGridColumn49.Width = 61
        UltraGridColumn50.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn50.Header.VisiblePosition = 1
        UltraGridColumn50.Width = 137
        UltraGridColumn51.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn51.DefaultCellValue = "False"
        UltraGridColumn51.Header.VisiblePosition = 2
        UltraGridColumn51.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn51.Width = 70
        UltraGridColumn52.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn52.Header.VisiblePosition = 3
        UltraGridColumn52.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridBand21.Columns.AddRange(New Object() {UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52})
        Me.ugrKoll.DisplayLayout.BandsSerializer.Add(UltraGridBand21)
        Appearance95.FontData.BoldAsString = "True"
        Me.ugrKoll.DisplayLayout.CaptionAppearance = Appearance95
        Appearance96.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrKoll.DisplayLayout.Override.ActiveCellAppearance = Appearance96
        Appearance97.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance97.BorderColor = System.Drawing.Color.Gray
        Appearance97.ForeColor = System.Drawing.Color.Blue
        Appearance97.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrKoll.DisplayLayout.Override.ActiveRowAppearance = Appearance97
        Me.ugrKoll.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrKoll.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrKoll.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrKoll.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance98.BackColor = System.Drawing.Color.Transparent
        Me.ugrKoll.DisplayLayout.Override.CardAreaAppearance = Appearance98
        Appearance99.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrKoll.DisplayLayout.Override.CellAppearance = Appearance99
        Appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKoll.DisplayLayout.Override.DataErrorRowAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKoll.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance101
        Me.ugrKoll.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Me.ugrKoll.DisplayLayout.Override.RowAppearance = Appearance102
        Me.ugrKoll.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance103.BackColor = System.Drawing.SystemColors.Highlight
        Appearance103.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance103.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrKoll.DisplayLayout.Override.SelectedCellAppearance = Appearance103
        Appearance104.BackColor = System.Drawing.SystemColors.Info
        Appearance104.ForeColor = System.Drawing.Color.Blue
        Me.ugrKoll.DisplayLayout.Override.SelectedRowAppearance = Appearance104
        Me.ugrKoll.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrKoll.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance105.BackColor = System.Drawing.SystemColors.Info
        Appearance105.ForeColor = System.Drawing.Color.Black
        Me.ugrKoll.DisplayLayout.Override.TemplateAddRowAppearance = Appearance105
        Me.ugrKoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance106.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout11.Appearance = Appearance106
        UltraGridColumn57.DefaultCellValue = "0"
        UltraGridColumn57.Header.VisiblePosition = 0
        UltraGridColumn57.MaskInput = ""
        UltraGridColumn57.Width = 63
        UltraGridColumn58.Header.VisiblePosition = 1
        UltraGridColumn58.Width = 339
        UltraGridBand22.Columns.AddRange(New Object() {UltraGridColumn57, UltraGridColumn58})
        UltraGridLayout11.BandsSerializer.Add(UltraGridBand22)
        UltraGridLayout11.Key = "test"
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance107.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout11.Override.ActiveRowAppearance = Appearance107
        UltraGridLayout11.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout11.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout11.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout11.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance108.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout11.Override.CardAreaAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout11.Override.DataErrorRowAppearance = Appearance109
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout11.Override.DataErrorRowSelectorAppearance = Appearance110
        Appearance111.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout11.Override.RowAppearance = Appearance111
        Appearance112.BackColor = System.Drawing.SystemColors.Highlight
        Appearance112.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout11.Override.SelectedCellAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.SystemColors.Info
        Appearance113.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout11.Override.SelectedRowAppearance = Appearance113
        UltraGridLayout11.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout11.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance114.BackColor = System.Drawing.SystemColors.Info
        Appearance114.ForeColor = System.Drawing.Color.Black
        UltraGridLayout11.Override.TemplateAddRowAppearance = Appearance114
        Me.ugrKoll.Layouts.Add(UltraGridLayout11)
        Me.ugrKoll.Location = New System.Drawing.Point(24, 24)
        Me.ugrKoll.Name = "ugrKoll"
        Me.ugrKoll.Size = New System.Drawing.Size(421, 513)
        Me.ugrKoll.TabIndex = 16
        Me.ugrKoll.Text = "Kollektiv zum Hieb"
        Me.ugrKoll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgHKS
        '
        Me.tbpgHKS.BackColor = System.Drawing.Color.Transparent
        Me.tbpgHKS.Controls.Add(Me.uddELSTKL)
        Me.tbpgHKS.Controls.Add(Me.btnPrinttbpgHKS)
        Me.tbpgHKS.Controls.Add(Me.btnExceltbpgHKS)
        Me.tbpgHKS.Controls.Add(Me.ugrHKS)
        Me.tbpgHKS.Location = New System.Drawing.Point(4, 58)
        Me.tbpgHKS.Name = "tbpgHKS"
        Me.tbpgHKS.Size = New System.Drawing.Size(992, 592)
        Me.tbpgHKS.TabIndex = 17
        Me.tbpgHKS.Text = "HKS-Klasse"
        Me.tbpgHKS.UseVisualStyleBackColor = True
        '
        'uddELSTKL
        '
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddELSTKL.DisplayLayout.Appearance = Appearance115
        UltraGridColumn59.Header.VisiblePosition = 0
        UltraGridColumn60.Header.VisiblePosition = 1
        UltraGridBand23.Columns.AddRange(New Object() {UltraGridColumn59, UltraGridColumn60})
        Me.uddELSTKL.DisplayLayout.BandsSerializer.Add(UltraGridBand23)
        Me.uddELSTKL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddELSTKL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance116.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance116.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance116.BorderColor = System.Drawing.SystemColors.Window
        Me.uddELSTKL.DisplayLayout.GroupByBox.Appearance = Appearance116
        Appearance117.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddELSTKL.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance117
        Me.uddELSTKL.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance118.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance118.BackColor2 = System.Drawing.SystemColors.Control
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance118.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddELSTKL.DisplayLayout.GroupByBox.PromptAppearance = Appearance118
        Me.uddELSTKL.DisplayLayout.MaxColScrollRegions = 1
        Me.uddELSTKL.DisplayLayout.MaxRowScrollRegions = 1
        Appearance119.BackColor = System.Drawing.SystemColors.Window
        Appearance119.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddELSTKL.DisplayLayout.Override.ActiveCellAppearance = Appearance119
        Appearance120.BackColor = System.Drawing.SystemColors.Highlight
        Appearance120.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddELSTKL.DisplayLayout.Override.ActiveRowAppearance = Appearance120
        Me.uddELSTKL.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddELSTKL.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Me.uddELSTKL.DisplayLayout.Override.CardAreaAppearance = Appearance121
        Appearance122.BorderColor = System.Drawing.Color.Silver
        Appearance122.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddELSTKL.DisplayLayout.Override.CellAppearance = Appearance122
        Me.uddELSTKL.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddELSTKL.DisplayLayout.Override.CellPadding = 0
        Appearance123.BackColor = System.Drawing.SystemColors.Control
        Appearance123.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance123.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance123.BorderColor = System.Drawing.SystemColors.Window
        Me.uddELSTKL.DisplayLayout.Override.GroupByRowAppearance = Appearance123
        Appearance124.TextHAlignAsString = "Left"
        Me.uddELSTKL.DisplayLayout.Override.HeaderAppearance = Appearance124
        Me.uddELSTKL.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddELSTKL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance125.BackColor = System.Drawing.SystemColors.Window
        Appearance125.BorderColor = System.Drawing.Color.Silver
        Me.uddELSTKL.DisplayLayout.Override.RowAppearance = Appearance125
        Me.uddELSTKL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance126.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddELSTKL.DisplayLayout.Override.TemplateAddRowAppearance = Appearance126
        Me.uddELSTKL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddELSTKL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddELSTKL.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddELSTKL.DisplayMember = "STKLKEY"
        Me.uddELSTKL.Location = New System.Drawing.Point(348, 197)
        Me.uddELSTKL.Name = "uddELSTKL"
        Me.uddELSTKL.Size = New System.Drawing.Size(256, 128)
        Me.uddELSTKL.TabIndex = 25
        Me.uddELSTKL.Text = "UltraDropDown1"
        Me.uddELSTKL.ValueMember = "STKLKEY"
        Me.uddELSTKL.Visible = False
        '
        'btnPrinttbpgHKS
        '
        Me.btnPrinttbpgHKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgHKS.Image = CType(resources.GetObject("btnPrinttbpgHKS.Image"), System.Drawing.Image)
        Me.btnPrinttbpgHKS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgHKS.Location = New System.Drawing.Point(885, 552)
        Me.btnPrinttbpgHKS.Name = "btnPrinttbpgHKS"
        Me.btnPrinttbpgHKS.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgHKS.TabIndex = 14
        Me.btnPrinttbpgHKS.Text = "drucken"
        '
        'btnExceltbpgHKS
        '
        Me.btnExceltbpgHKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgHKS.Image = CType(resources.GetObject("btnExceltbpgHKS.Image"), System.Drawing.Image)
        Me.btnExceltbpgHKS.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgHKS.Location = New System.Drawing.Point(787, 552)
        Me.btnExceltbpgHKS.Name = "btnExceltbpgHKS"
        Me.btnExceltbpgHKS.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgHKS.TabIndex = 13
        Me.btnExceltbpgHKS.Text = "Excel Export"
        Me.btnExceltbpgHKS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrHKS
        '
        Me.ugrHKS.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance127.BackColor = System.Drawing.SystemColors.Control
        Appearance127.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrHKS.DisplayLayout.Appearance = Appearance127
    End Sub

#End Region

End Class
