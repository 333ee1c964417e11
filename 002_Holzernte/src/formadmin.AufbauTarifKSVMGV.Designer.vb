Imports libHESchaft.centralsub
Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColScrollRegion17 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(974)
        Dim ColScrollRegion18 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(-7)
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand18 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifTabKSV", -1)
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("D1_cm", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LbhBaumArbZeit_MinpBaum")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LbhBaumMSZeit_MinpBaum")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LbhSthArbZeit_MinpBaum")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LbhSthMSZeit_MinpBaum")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NdhArbZeit_MinpBaum")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NdhMSZeit_MinpBaum")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout16 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand16 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand17 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifTabKSVZusatz", -1)
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZeitLbhStammholz_MinpStk")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZeitLbhKranAbgelaengt_MinpStk")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZeitLbhKranUnvermessen_MinpStk")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZeitGesundschnittNdh_MinpBaum")
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout17 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.TextHAlignAsString = "Left"
        Me.ugrZeit.DisplayLayout.CaptionAppearance = Appearance81
        Me.ugrZeit.DisplayLayout.ColScrollRegions.Add(ColScrollRegion17)
        Me.ugrZeit.DisplayLayout.ColScrollRegions.Add(ColScrollRegion18)
        Me.ugrZeit.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance104.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrZeit.DisplayLayout.Override.ActiveCellAppearance = Appearance104
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance109.BorderColor = System.Drawing.Color.Gray
        Appearance109.ForeColor = System.Drawing.Color.Blue
        Appearance109.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrZeit.DisplayLayout.Override.ActiveRowAppearance = Appearance109
        Me.ugrZeit.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrZeit.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrZeit.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrZeit.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance110.BackColor = System.Drawing.Color.Transparent
        Me.ugrZeit.DisplayLayout.Override.CardAreaAppearance = Appearance110
        Appearance105.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrZeit.DisplayLayout.Override.CellAppearance = Appearance105
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrZeit.DisplayLayout.Override.DataErrorRowAppearance = Appearance106
        Appearance111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrZeit.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance111
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Me.ugrZeit.DisplayLayout.Override.RowAppearance = Appearance107
        Appearance112.BackColor = System.Drawing.SystemColors.Highlight
        Appearance112.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance112.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrZeit.DisplayLayout.Override.SelectedCellAppearance = Appearance112
        Appearance108.BackColor = System.Drawing.SystemColors.Info
        Appearance108.ForeColor = System.Drawing.Color.Blue
        Me.ugrZeit.DisplayLayout.Override.SelectedRowAppearance = Appearance108
        Me.ugrZeit.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrZeit.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance113.BackColor = System.Drawing.SystemColors.Info
        Appearance113.ForeColor = System.Drawing.Color.Black
        Me.ugrZeit.DisplayLayout.Override.TemplateAddRowAppearance = Appearance113
        Me.ugrZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrZeit.Location = New System.Drawing.Point(8, 24)
        Me.ugrZeit.Name = "ugrZeit"
        Me.ugrZeit.Size = New System.Drawing.Size(976, 519)
        Me.ugrZeit.TabIndex = 134
        Me.ugrZeit.Text = "Verwaltung von Zeit-Tarifen und Zeit-Tarif-Werten"
        Me.ugrZeit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgKSV
        '
        Me.tbpgKSV.Controls.Add(Me.btnExceltbpgKSV)
        Me.tbpgKSV.Controls.Add(Me.btnPrinttbpgKSV)
        Me.tbpgKSV.Controls.Add(Me.ugrKSV)
        Me.tbpgKSV.Location = New System.Drawing.Point(4, 58)
        Me.tbpgKSV.Name = "tbpgKSV"
        Me.tbpgKSV.Size = New System.Drawing.Size(992, 592)
        Me.tbpgKSV.TabIndex = 36
        Me.tbpgKSV.Text = "Tarif KSV"
        Me.tbpgKSV.UseVisualStyleBackColor = True
        '
        'btnExceltbpgKSV
        '
        Me.btnExceltbpgKSV.Image = CType(resources.GetObject("btnExceltbpgKSV.Image"), System.Drawing.Image)
        Me.btnExceltbpgKSV.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgKSV.Location = New System.Drawing.Point(796, 552)
        Me.btnExceltbpgKSV.Name = "btnExceltbpgKSV"
        Me.btnExceltbpgKSV.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgKSV.TabIndex = 137
        Me.btnExceltbpgKSV.Text = "Excel Export"
        Me.btnExceltbpgKSV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrinttbpgKSV
        '
        Me.btnPrinttbpgKSV.Image = CType(resources.GetObject("btnPrinttbpgKSV.Image"), System.Drawing.Image)
        Me.btnPrinttbpgKSV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgKSV.Location = New System.Drawing.Point(896, 552)
        Me.btnPrinttbpgKSV.Name = "btnPrinttbpgKSV"
        Me.btnPrinttbpgKSV.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgKSV.TabIndex = 138
        Me.btnPrinttbpgKSV.Text = "drucken"
        '
        'ugrKSV
        '
        Me.ugrKSV.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance97.BackColor = System.Drawing.SystemColors.Control
        Appearance97.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrKSV.DisplayLayout.Appearance = Appearance97
        Me.ugrKSV.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.Header.VisiblePosition = 0
        UltraGridColumn21.Width = 48
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance100.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance100
        UltraGridColumn22.Header.VisiblePosition = 1
        UltraGridColumn22.NullText = "0"
        UltraGridColumn22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn22.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn22.Width = 156
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance101.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance101
        UltraGridColumn23.Header.VisiblePosition = 2
        UltraGridColumn23.NullText = "0"
        UltraGridColumn23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn23.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn23.Width = 156
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance102.TextHAlignAsString = "Right"
        UltraGridColumn24.CellAppearance = Appearance102
        UltraGridColumn24.Header.VisiblePosition = 3
        UltraGridColumn24.NullText = "0"
        UltraGridColumn24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn24.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn24.Width = 146
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance103.TextHAlignAsString = "Right"
        UltraGridColumn25.CellAppearance = Appearance103
        UltraGridColumn25.Header.VisiblePosition = 4
        UltraGridColumn25.NullText = "0"
        UltraGridColumn25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn25.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn25.Width = 143
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance82.TextHAlignAsString = "Right"
        UltraGridColumn26.CellAppearance = Appearance82
        UltraGridColumn26.Header.VisiblePosition = 5
        UltraGridColumn26.NullText = "0"
        UltraGridColumn26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn26.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn26.Width = 129
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance98.TextHAlignAsString = "Right"
        UltraGridColumn27.CellAppearance = Appearance98
        UltraGridColumn27.Header.VisiblePosition = 6
        UltraGridColumn27.NullText = "0"
        UltraGridColumn27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn27.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridBand18.Columns.AddRange(New Object() {UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27})
        UltraGridBand18.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ugrKSV.DisplayLayout.BandsSerializer.Add(UltraGridBand18)
        Appearance46.FontData.BoldAsString = "True"
        Me.ugrKSV.DisplayLayout.CaptionAppearance = Appearance46
        Appearance45.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrKSV.DisplayLayout.Override.ActiveCellAppearance = Appearance45
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance32.BorderColor = System.Drawing.Color.Gray
        Appearance32.ForeColor = System.Drawing.Color.Blue
        Appearance32.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrKSV.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.ugrKSV.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugrKSV.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrKSV.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrKSV.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.ugrKSV.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance15.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrKSV.DisplayLayout.Override.CellAppearance = Appearance15
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKSV.DisplayLayout.Override.DataErrorRowAppearance = Appearance73
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKSV.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance89
        Me.ugrKSV.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.ugrKSV.DisplayLayout.Override.RowAppearance = Appearance44
        Me.ugrKSV.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance33.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrKSV.DisplayLayout.Override.SelectedCellAppearance = Appearance33
        Appearance43.BackColor = System.Drawing.SystemColors.Info
        Appearance43.ForeColor = System.Drawing.Color.Blue
        Me.ugrKSV.DisplayLayout.Override.SelectedRowAppearance = Appearance43
        Me.ugrKSV.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrKSV.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance99.BackColor = System.Drawing.SystemColors.Info
        Appearance99.ForeColor = System.Drawing.Color.Black
        Me.ugrKSV.DisplayLayout.Override.TemplateAddRowAppearance = Appearance99
        Me.ugrKSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout16.Appearance = Appearance4
        UltraGridColumn4.DefaultCellValue = "0"
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.MaskInput = ""
        UltraGridColumn4.Width = 63
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridColumn14.Width = 339
        UltraGridBand16.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn14})
        UltraGridLayout16.BandsSerializer.Add(UltraGridBand16)
        UltraGridLayout16.Key = "test"
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout16.Override.ActiveRowAppearance = Appearance1
        UltraGridLayout16.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        UltraGridLayout16.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout16.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout16.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance3.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout16.Override.CardAreaAppearance = Appearance3
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout16.Override.DataErrorRowAppearance = Appearance2
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout16.Override.DataErrorRowSelectorAppearance = Appearance72
        Appearance68.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout16.Override.RowAppearance = Appearance68
        Appearance74.BackColor = System.Drawing.SystemColors.Highlight
        Appearance74.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout16.Override.SelectedCellAppearance = Appearance74
        Appearance75.BackColor = System.Drawing.SystemColors.Info
        Appearance75.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout16.Override.SelectedRowAppearance = Appearance75
        UltraGridLayout16.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout16.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance77.BackColor = System.Drawing.SystemColors.Info
        Appearance77.ForeColor = System.Drawing.Color.Black
        UltraGridLayout16.Override.TemplateAddRowAppearance = Appearance77
        Me.ugrKSV.Layouts.Add(UltraGridLayout16)
        Me.ugrKSV.Location = New System.Drawing.Point(8, 21)
        Me.ugrKSV.Name = "ugrKSV"
        Me.ugrKSV.Size = New System.Drawing.Size(976, 513)
        Me.ugrKSV.TabIndex = 17
        Me.ugrKSV.Text = "Verwaltung der KSV-Tarife"
        Me.ugrKSV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgKSVZu
        '
        Me.tbpgKSVZu.Controls.Add(Me.btnExceltbpgKSVZusatz)
        Me.tbpgKSVZu.Controls.Add(Me.btnPrinttbpgKSVZusatz)
        Me.tbpgKSVZu.Controls.Add(Me.ugrKSVZusatz)
        Me.tbpgKSVZu.Location = New System.Drawing.Point(4, 58)
        Me.tbpgKSVZu.Name = "tbpgKSVZu"
        Me.tbpgKSVZu.Size = New System.Drawing.Size(992, 592)
        Me.tbpgKSVZu.TabIndex = 37
        Me.tbpgKSVZu.Text = "Tarif KSV Zusatz"
        Me.tbpgKSVZu.UseVisualStyleBackColor = True
        '
        'btnExceltbpgKSVZusatz
        '
        Me.btnExceltbpgKSVZusatz.Image = CType(resources.GetObject("btnExceltbpgKSVZusatz.Image"), System.Drawing.Image)
        Me.btnExceltbpgKSVZusatz.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgKSVZusatz.Location = New System.Drawing.Point(796, 552)
        Me.btnExceltbpgKSVZusatz.Name = "btnExceltbpgKSVZusatz"
        Me.btnExceltbpgKSVZusatz.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgKSVZusatz.TabIndex = 139
        Me.btnExceltbpgKSVZusatz.Text = "Excel Export"
        Me.btnExceltbpgKSVZusatz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrinttbpgKSVZusatz
        '
        Me.btnPrinttbpgKSVZusatz.Image = CType(resources.GetObject("btnPrinttbpgKSVZusatz.Image"), System.Drawing.Image)
        Me.btnPrinttbpgKSVZusatz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgKSVZusatz.Location = New System.Drawing.Point(896, 552)
        Me.btnPrinttbpgKSVZusatz.Name = "btnPrinttbpgKSVZusatz"
        Me.btnPrinttbpgKSVZusatz.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgKSVZusatz.TabIndex = 140
        Me.btnPrinttbpgKSVZusatz.Text = "drucken"
        '
        'ugrKSVZusatz
        '
        Me.ugrKSVZusatz.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance76.BackColor = System.Drawing.SystemColors.Control
        Appearance76.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrKSVZusatz.DisplayLayout.Appearance = Appearance76
        Me.ugrKSVZusatz.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.Header.VisiblePosition = 0
        UltraGridColumn15.Width = 57
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance94.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance94
        UltraGridColumn16.Header.VisiblePosition = 1
        UltraGridColumn16.NullText = "0"
        UltraGridColumn16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn16.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance95.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance95
        UltraGridColumn17.Header.VisiblePosition = 2
        UltraGridColumn17.NullText = "0"
        UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn17.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance96.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance96
        UltraGridColumn18.Header.VisiblePosition = 3
        UltraGridColumn18.NullText = "0"
        UltraGridColumn18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn18.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance86.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance86
        UltraGridColumn19.Header.VisiblePosition = 4
        UltraGridColumn19.NullText = "0"
        UltraGridColumn19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn19.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn19.Width = 177
        UltraGridBand17.Columns.AddRange(New Object() {UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19})
        Me.ugrKSVZusatz.DisplayLayout.BandsSerializer.Add(UltraGridBand17)
        Appearance51.FontData.BoldAsString = "True"
        Me.ugrKSVZusatz.DisplayLayout.CaptionAppearance = Appearance51
        Appearance49.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrKSVZusatz.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance60.BorderColor = System.Drawing.Color.Gray
        Appearance60.ForeColor = System.Drawing.Color.Blue
        Appearance60.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrKSVZusatz.DisplayLayout.Override.ActiveRowAppearance = Appearance60
        Me.ugrKSVZusatz.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugrKSVZusatz.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrKSVZusatz.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrKSVZusatz.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance63.BackColor = System.Drawing.Color.Transparent
        Me.ugrKSVZusatz.DisplayLayout.Override.CardAreaAppearance = Appearance63
        Appearance59.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrKSVZusatz.DisplayLayout.Override.CellAppearance = Appearance59
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKSVZusatz.DisplayLayout.Override.DataErrorRowAppearance = Appearance64
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrKSVZusatz.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance67
        Me.ugrKSVZusatz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.ugrKSVZusatz.DisplayLayout.Override.RowAppearance = Appearance57
        Me.ugrKSVZusatz.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance66.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrKSVZusatz.DisplayLayout.Override.SelectedCellAppearance = Appearance66
        Appearance65.BackColor = System.Drawing.SystemColors.Info
        Appearance65.ForeColor = System.Drawing.Color.Blue
        Me.ugrKSVZusatz.DisplayLayout.Override.SelectedRowAppearance = Appearance65
        Me.ugrKSVZusatz.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrKSVZusatz.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance58.BackColor = System.Drawing.SystemColors.Info
        Appearance58.ForeColor = System.Drawing.Color.Black
        Me.ugrKSVZusatz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance58
        Me.ugrKSVZusatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout17.Appearance = Appearance5
        UltraGridColumn5.DefaultCellValue = "0"
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridColumn5.MaskInput = ""
        UltraGridColumn5.Width = 63
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Width = 339
        UltraGridBand15.Columns.AddRange(New Object() {UltraGridColumn5, UltraGridColumn13})
        UltraGridLayout17.BandsSerializer.Add(UltraGridBand15)
        UltraGridLayout17.Key = "test"
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance53.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout17.Override.ActiveRowAppearance = Appearance53
        UltraGridLayout17.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        UltraGridLayout17.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout17.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout17.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance62.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout17.Override.CardAreaAppearance = Appearance62
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout17.Override.DataErrorRowAppearance = Appearance52
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout17.Override.DataErrorRowSelectorAppearance = Appearance61
        Appearance48.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout17.Override.RowAppearance = Appearance48
        Appearance69.BackColor = System.Drawing.SystemColors.Highlight
        Appearance69.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout17.Override.SelectedCellAppearance = Appearance69
        Appearance50.BackColor = System.Drawing.SystemColors.Info
        Appearance50.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout17.Override.SelectedRowAppearance = Appearance50
        UltraGridLayout17.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout17.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance70.BackColor = System.Drawing.SystemColors.Info
        Appearance70.ForeColor = System.Drawing.Color.Black
        UltraGridLayout17.Override.TemplateAddRowAppearance = Appearance70
        Me.ugrKSVZusatz.Layouts.Add(UltraGridLayout17)
        Me.ugrKSVZusatz.Location = New System.Drawing.Point(8, 24)
        Me.ugrKSVZusatz.Name = "ugrKSVZusatz"
        Me.ugrKSVZusatz.Size = New System.Drawing.Size(827, 513)
        Me.ugrKSVZusatz.TabIndex = 18
        Me.ugrKSVZusatz.Text = "Verwaltung der KSV-Tarif Zusatzangaben"
        Me.ugrKSVZusatz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgMGV
        '
        Me.tbpgMGV.Controls.Add(Me.btnExceltbpgMGV)
        Me.tbpgMGV.Controls.Add(Me.btnPrinttbpgMGV)
        Me.tbpgMGV.Controls.Add(Me.ugrMGV)
        Me.tbpgMGV.Location = New System.Drawing.Point(4, 58)
        Me.tbpgMGV.Name = "tbpgMGV"
        Me.tbpgMGV.Size = New System.Drawing.Size(992, 592)
        Me.tbpgMGV.TabIndex = 38
        Me.tbpgMGV.Text = "Tarif MGV"
        Me.tbpgMGV.UseVisualStyleBackColor = True
        '
        'btnExceltbpgMGV
        '
        Me.btnExceltbpgMGV.Image = CType(resources.GetObject("btnExceltbpgMGV.Image"), System.Drawing.Image)
        Me.btnExceltbpgMGV.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgMGV.Location = New System.Drawing.Point(796, 553)
        Me.btnExceltbpgMGV.Name = "btnExceltbpgMGV"
        Me.btnExceltbpgMGV.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgMGV.TabIndex = 141
        Me.btnExceltbpgMGV.Text = "Excel Export"
        Me.btnExceltbpgMGV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrinttbpgMGV
        '
        Me.btnPrinttbpgMGV.Image = CType(resources.GetObject("btnPrinttbpgMGV.Image"), System.Drawing.Image)
        Me.btnPrinttbpgMGV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgMGV.Location = New System.Drawing.Point(896, 553)
        Me.btnPrinttbpgMGV.Name = "btnPrinttbpgMGV"
        Me.btnPrinttbpgMGV.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgMGV.TabIndex = 142
        Me.btnPrinttbpgMGV.Text = "drucken"
        '
        'ugrMGV
        '
        Me.ugrMGV.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance71.BackColor = System.Drawing.SystemColors.Control
        Appearance71.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrMGV.DisplayLayout.Appearance = Appearance71

    End Sub

End Class
