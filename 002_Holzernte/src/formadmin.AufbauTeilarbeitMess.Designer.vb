Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim UltraGridBand43 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Maschine", -1)
        Dim UltraGridColumn749 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
        Dim UltraGridColumn750 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn751 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
        Dim UltraGridColumn752 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn753 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim UltraGridColumn754 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim UltraGridColumn755 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim UltraGridColumn756 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
        Dim UltraGridColumn757 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim UltraGridColumn758 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID", -1, "uddForstamt")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout19 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand44 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn759 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn760 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand45 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Teilarbeit", -1)
        Dim UltraGridColumn761 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn762 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilarbeit")
        Dim UltraGridColumn763 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Motormanuell")
        Dim UltraGridColumn764 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IROM")
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout20 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand46 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn765 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn766 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand47 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1HKS", -1)
        Dim UltraGridColumn767 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn768 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKS-Klasse", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn769 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DmmRinde")
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn770 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VonDm_cm")
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn771 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BisDM_cm")
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand48 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefBaMesszahl", -1)
        Dim UltraGridColumn772 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn773 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart")
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance314 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand49 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Messzahl", -1)
        Dim UltraGridColumn774 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart", -1, "uddMess")
        Dim UltraGridColumn775 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKS-Klasse", -1, "uddHKSKlasse")
        Dim UltraGridColumn776 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Messzahl")
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn749.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn749.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn749.Header.VisiblePosition = 0
        UltraGridColumn749.Width = 58
        UltraGridColumn750.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn750.Header.VisiblePosition = 1
        UltraGridColumn750.Width = 80
        UltraGridColumn751.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn751.Header.VisiblePosition = 2
        UltraGridColumn751.Width = 189
        UltraGridColumn752.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance42.TextHAlignAsString = "Right"
        UltraGridColumn752.CellAppearance = Appearance42
        UltraGridColumn752.Header.VisiblePosition = 3
        UltraGridColumn752.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn752.MaskInput = "nn.nn"
        UltraGridColumn752.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn752.Width = 63
        UltraGridColumn753.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn753.DefaultCellValue = "False"
        UltraGridColumn753.Header.VisiblePosition = 4
        UltraGridColumn754.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn754.DefaultCellValue = "False"
        UltraGridColumn754.Header.VisiblePosition = 5
        UltraGridColumn754.Width = 63
        UltraGridColumn755.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn755.DefaultCellValue = "False"
        UltraGridColumn755.Header.VisiblePosition = 6
        UltraGridColumn755.Width = 59
        UltraGridColumn756.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn756.DefaultCellValue = "False"
        UltraGridColumn756.Header.VisiblePosition = 7
        UltraGridColumn756.Width = 46
        UltraGridColumn757.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn757.DefaultCellValue = "False"
        UltraGridColumn757.Header.VisiblePosition = 8
        UltraGridColumn757.Width = 82
        UltraGridColumn758.Header.VisiblePosition = 9
        UltraGridColumn758.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridBand43.Columns.AddRange(New Object() {UltraGridColumn749, UltraGridColumn750, UltraGridColumn751, UltraGridColumn752, UltraGridColumn753, UltraGridColumn754, UltraGridColumn755, UltraGridColumn756, UltraGridColumn757, UltraGridColumn758})
        Me.ugrMasch.DisplayLayout.BandsSerializer.Add(UltraGridBand43)
        Appearance133.FontData.BoldAsString = "True"
        Me.ugrMasch.DisplayLayout.CaptionAppearance = Appearance133
        Appearance134.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrMasch.DisplayLayout.Override.ActiveCellAppearance = Appearance134
        Appearance135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance135.BorderColor = System.Drawing.Color.Gray
        Appearance135.ForeColor = System.Drawing.Color.Blue
        Appearance135.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrMasch.DisplayLayout.Override.ActiveRowAppearance = Appearance135
        Me.ugrMasch.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Me.ugrMasch.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrMasch.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrMasch.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance136.BackColor = System.Drawing.Color.Transparent
        Me.ugrMasch.DisplayLayout.Override.CardAreaAppearance = Appearance136
        Appearance137.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrMasch.DisplayLayout.Override.CellAppearance = Appearance137
        Appearance138.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrMasch.DisplayLayout.Override.DataErrorRowAppearance = Appearance138
        Appearance139.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrMasch.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance139
        Me.ugrMasch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance140.BorderColor = System.Drawing.Color.Silver
        Me.ugrMasch.DisplayLayout.Override.RowAppearance = Appearance140
        Me.ugrMasch.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance141.BackColor = System.Drawing.SystemColors.Highlight
        Appearance141.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance141.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrMasch.DisplayLayout.Override.SelectedCellAppearance = Appearance141
        Appearance142.BackColor = System.Drawing.SystemColors.Info
        Appearance142.ForeColor = System.Drawing.Color.Blue
        Me.ugrMasch.DisplayLayout.Override.SelectedRowAppearance = Appearance142
        Me.ugrMasch.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrMasch.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance143.BackColor = System.Drawing.SystemColors.Info
        Appearance143.ForeColor = System.Drawing.Color.Black
        Me.ugrMasch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance143
        Me.ugrMasch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance144.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout19.Appearance = Appearance144
        UltraGridColumn759.DefaultCellValue = "0"
        UltraGridColumn759.Header.VisiblePosition = 0
        UltraGridColumn759.MaskInput = ""
        UltraGridColumn759.Width = 63
        UltraGridColumn760.Header.VisiblePosition = 1
        UltraGridColumn760.Width = 339
        UltraGridBand44.Columns.AddRange(New Object() {UltraGridColumn759, UltraGridColumn760})
        UltraGridLayout19.BandsSerializer.Add(UltraGridBand44)
        UltraGridLayout19.Key = "test"
        Appearance145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance145.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout19.Override.ActiveRowAppearance = Appearance145
        UltraGridLayout19.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        UltraGridLayout19.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout19.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout19.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance146.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout19.Override.CardAreaAppearance = Appearance146
        Appearance147.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout19.Override.DataErrorRowAppearance = Appearance147
        Appearance148.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout19.Override.DataErrorRowSelectorAppearance = Appearance148
        Appearance149.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout19.Override.RowAppearance = Appearance149
        Appearance150.BackColor = System.Drawing.SystemColors.Highlight
        Appearance150.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout19.Override.SelectedCellAppearance = Appearance150
        Appearance151.BackColor = System.Drawing.SystemColors.Info
        Appearance151.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout19.Override.SelectedRowAppearance = Appearance151
        UltraGridLayout19.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout19.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance152.BackColor = System.Drawing.SystemColors.Info
        Appearance152.ForeColor = System.Drawing.Color.Black
        UltraGridLayout19.Override.TemplateAddRowAppearance = Appearance152
        Me.ugrMasch.Layouts.Add(UltraGridLayout19)
        Me.ugrMasch.Location = New System.Drawing.Point(24, 24)
        Me.ugrMasch.Name = "ugrMasch"
        Me.ugrMasch.Size = New System.Drawing.Size(944, 527)
        Me.ugrMasch.TabIndex = 80
        Me.ugrMasch.Text = "Maschinen"
        Me.ugrMasch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgTeilarbeit
        '
        Me.tbpgTeilarbeit.BackColor = System.Drawing.Color.Transparent
        Me.tbpgTeilarbeit.Controls.Add(Me.btnPrinttbpgTeilarbeit)
        Me.tbpgTeilarbeit.Controls.Add(Me.btnExceltbpgTeilarbeit)
        Me.tbpgTeilarbeit.Controls.Add(Me.ugrTeilarbeit)
        Me.tbpgTeilarbeit.Location = New System.Drawing.Point(4, 58)
        Me.tbpgTeilarbeit.Name = "tbpgTeilarbeit"
        Me.tbpgTeilarbeit.Size = New System.Drawing.Size(992, 592)
        Me.tbpgTeilarbeit.TabIndex = 19
        Me.tbpgTeilarbeit.Text = "Teilarbeit"
        Me.tbpgTeilarbeit.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgTeilarbeit
        '
        Me.btnPrinttbpgTeilarbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgTeilarbeit.Image = CType(resources.GetObject("btnPrinttbpgTeilarbeit.Image"), System.Drawing.Image)
        Me.btnPrinttbpgTeilarbeit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgTeilarbeit.Location = New System.Drawing.Point(887, 555)
        Me.btnPrinttbpgTeilarbeit.Name = "btnPrinttbpgTeilarbeit"
        Me.btnPrinttbpgTeilarbeit.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgTeilarbeit.TabIndex = 20
        Me.btnPrinttbpgTeilarbeit.Text = "drucken"
        '
        'btnExceltbpgTeilarbeit
        '
        Me.btnExceltbpgTeilarbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgTeilarbeit.Image = CType(resources.GetObject("btnExceltbpgTeilarbeit.Image"), System.Drawing.Image)
        Me.btnExceltbpgTeilarbeit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgTeilarbeit.Location = New System.Drawing.Point(789, 555)
        Me.btnExceltbpgTeilarbeit.Name = "btnExceltbpgTeilarbeit"
        Me.btnExceltbpgTeilarbeit.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgTeilarbeit.TabIndex = 19
        Me.btnExceltbpgTeilarbeit.Text = "Excel Export"
        Me.btnExceltbpgTeilarbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrTeilarbeit
        '
        Me.ugrTeilarbeit.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance153.BackColor = System.Drawing.SystemColors.Control
        Appearance153.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrTeilarbeit.DisplayLayout.Appearance = Appearance153
        Me.ugrTeilarbeit.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn761.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn761.Header.VisiblePosition = 0
        UltraGridColumn761.Width = 51
        UltraGridColumn762.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn762.Header.VisiblePosition = 1
        UltraGridColumn762.Width = 302
        UltraGridColumn763.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn763.DefaultCellValue = "False"
        UltraGridColumn763.Header.VisiblePosition = 2
        UltraGridColumn763.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn763.Width = 113
        UltraGridColumn764.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn764.DefaultCellValue = "False"
        UltraGridColumn764.Header.VisiblePosition = 3
        UltraGridColumn764.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn764.Width = 8
        UltraGridBand45.Columns.AddRange(New Object() {UltraGridColumn761, UltraGridColumn762, UltraGridColumn763, UltraGridColumn764})
        Me.ugrTeilarbeit.DisplayLayout.BandsSerializer.Add(UltraGridBand45)
        Appearance154.FontData.BoldAsString = "True"
        Me.ugrTeilarbeit.DisplayLayout.CaptionAppearance = Appearance154
        Appearance155.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrTeilarbeit.DisplayLayout.Override.ActiveCellAppearance = Appearance155
        Appearance156.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance156.BorderColor = System.Drawing.Color.Gray
        Appearance156.ForeColor = System.Drawing.Color.Blue
        Appearance156.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrTeilarbeit.DisplayLayout.Override.ActiveRowAppearance = Appearance156
        Me.ugrTeilarbeit.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Me.ugrTeilarbeit.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrTeilarbeit.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrTeilarbeit.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance157.BackColor = System.Drawing.Color.Transparent
        Me.ugrTeilarbeit.DisplayLayout.Override.CardAreaAppearance = Appearance157
        Appearance158.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrTeilarbeit.DisplayLayout.Override.CellAppearance = Appearance158
        Appearance159.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTeilarbeit.DisplayLayout.Override.DataErrorRowAppearance = Appearance159
        Appearance160.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTeilarbeit.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance160
        Me.ugrTeilarbeit.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance161.BorderColor = System.Drawing.Color.Silver
        Me.ugrTeilarbeit.DisplayLayout.Override.RowAppearance = Appearance161
        Me.ugrTeilarbeit.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance162.BackColor = System.Drawing.SystemColors.Highlight
        Appearance162.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance162.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrTeilarbeit.DisplayLayout.Override.SelectedCellAppearance = Appearance162
        Appearance163.BackColor = System.Drawing.SystemColors.Info
        Appearance163.ForeColor = System.Drawing.Color.Blue
        Me.ugrTeilarbeit.DisplayLayout.Override.SelectedRowAppearance = Appearance163
        Me.ugrTeilarbeit.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrTeilarbeit.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance164.BackColor = System.Drawing.SystemColors.Info
        Appearance164.ForeColor = System.Drawing.Color.Black
        Me.ugrTeilarbeit.DisplayLayout.Override.TemplateAddRowAppearance = Appearance164
        Me.ugrTeilarbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance165.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout20.Appearance = Appearance165
        UltraGridColumn765.DefaultCellValue = "0"
        UltraGridColumn765.Header.VisiblePosition = 0
        UltraGridColumn765.MaskInput = ""
        UltraGridColumn765.Width = 63
        UltraGridColumn766.Header.VisiblePosition = 1
        UltraGridColumn766.Width = 339
        UltraGridBand46.Columns.AddRange(New Object() {UltraGridColumn765, UltraGridColumn766})
        UltraGridLayout20.BandsSerializer.Add(UltraGridBand46)
        UltraGridLayout20.Key = "test"
        Appearance166.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance166.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout20.Override.ActiveRowAppearance = Appearance166
        UltraGridLayout20.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        UltraGridLayout20.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout20.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout20.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance167.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout20.Override.CardAreaAppearance = Appearance167
        Appearance168.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout20.Override.DataErrorRowAppearance = Appearance168
        Appearance169.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout20.Override.DataErrorRowSelectorAppearance = Appearance169
        Appearance170.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout20.Override.RowAppearance = Appearance170
        Appearance171.BackColor = System.Drawing.SystemColors.Highlight
        Appearance171.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout20.Override.SelectedCellAppearance = Appearance171
        Appearance172.BackColor = System.Drawing.SystemColors.Info
        Appearance172.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout20.Override.SelectedRowAppearance = Appearance172
        UltraGridLayout20.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout20.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance173.BackColor = System.Drawing.SystemColors.Info
        Appearance173.ForeColor = System.Drawing.Color.Black
        UltraGridLayout20.Override.TemplateAddRowAppearance = Appearance173
        Me.ugrTeilarbeit.Layouts.Add(UltraGridLayout20)
        Me.ugrTeilarbeit.Location = New System.Drawing.Point(24, 24)
        Me.ugrTeilarbeit.Name = "ugrTeilarbeit"
        Me.ugrTeilarbeit.Size = New System.Drawing.Size(552, 517)
        Me.ugrTeilarbeit.TabIndex = 15
        Me.ugrTeilarbeit.Text = "Teilarbeiten verwalten"
        Me.ugrTeilarbeit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgMess
        '
        Me.tbpgMess.BackColor = System.Drawing.Color.Transparent
        Me.tbpgMess.Controls.Add(Me.uddHKSKlasse)
        Me.tbpgMess.Controls.Add(Me.btnPrinttbpgMess)
        Me.tbpgMess.Controls.Add(Me.btnExceltbpgMess)
        Me.tbpgMess.Controls.Add(Me.uddMess)
        Me.tbpgMess.Controls.Add(Me.ugrMess)
        Me.tbpgMess.Location = New System.Drawing.Point(4, 58)
        Me.tbpgMess.Name = "tbpgMess"
        Me.tbpgMess.Size = New System.Drawing.Size(992, 592)
        Me.tbpgMess.TabIndex = 20
        Me.tbpgMess.Text = "Messzahl"
        Me.tbpgMess.UseVisualStyleBackColor = True
        '
        'uddHKSKlasse
        '
        Appearance174.BackColor = System.Drawing.SystemColors.Window
        Appearance174.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddHKSKlasse.DisplayLayout.Appearance = Appearance174
        UltraGridColumn767.Header.VisiblePosition = 0
        UltraGridColumn767.Width = 57
        Appearance175.TextHAlignAsString = "Center"
        UltraGridColumn768.CellAppearance = Appearance175
        UltraGridColumn768.Header.VisiblePosition = 1
        Appearance176.TextHAlignAsString = "Right"
        UltraGridColumn769.CellAppearance = Appearance176
        UltraGridColumn769.Header.VisiblePosition = 2
        UltraGridColumn769.Width = 84
        Appearance177.TextHAlignAsString = "Right"
        UltraGridColumn770.CellAppearance = Appearance177
        UltraGridColumn770.Header.VisiblePosition = 3
        UltraGridColumn770.Width = 87
        Appearance178.TextHAlignAsString = "Right"
        UltraGridColumn771.CellAppearance = Appearance178
        UltraGridColumn771.Header.VisiblePosition = 4
        UltraGridColumn771.Width = 70
        UltraGridBand47.Columns.AddRange(New Object() {UltraGridColumn767, UltraGridColumn768, UltraGridColumn769, UltraGridColumn770, UltraGridColumn771})
        Me.uddHKSKlasse.DisplayLayout.BandsSerializer.Add(UltraGridBand47)
        Me.uddHKSKlasse.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddHKSKlasse.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance179.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance179.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance179.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance179.BorderColor = System.Drawing.SystemColors.Window
        Me.uddHKSKlasse.DisplayLayout.GroupByBox.Appearance = Appearance179
        Appearance180.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddHKSKlasse.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance180
        Me.uddHKSKlasse.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance181.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance181.BackColor2 = System.Drawing.SystemColors.Control
        Appearance181.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance181.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddHKSKlasse.DisplayLayout.GroupByBox.PromptAppearance = Appearance181
        Me.uddHKSKlasse.DisplayLayout.MaxColScrollRegions = 1
        Me.uddHKSKlasse.DisplayLayout.MaxRowScrollRegions = 1
        Appearance182.BackColor = System.Drawing.SystemColors.Window
        Appearance182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddHKSKlasse.DisplayLayout.Override.ActiveCellAppearance = Appearance182
        Appearance183.BackColor = System.Drawing.SystemColors.Highlight
        Appearance183.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddHKSKlasse.DisplayLayout.Override.ActiveRowAppearance = Appearance183
        Me.uddHKSKlasse.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddHKSKlasse.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance184.BackColor = System.Drawing.SystemColors.Window
        Me.uddHKSKlasse.DisplayLayout.Override.CardAreaAppearance = Appearance184
        Appearance185.BorderColor = System.Drawing.Color.Silver
        Appearance185.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddHKSKlasse.DisplayLayout.Override.CellAppearance = Appearance185
        Me.uddHKSKlasse.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddHKSKlasse.DisplayLayout.Override.CellPadding = 0
        Appearance186.BackColor = System.Drawing.SystemColors.Control
        Appearance186.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance186.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance186.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance186.BorderColor = System.Drawing.SystemColors.Window
        Me.uddHKSKlasse.DisplayLayout.Override.GroupByRowAppearance = Appearance186
        Appearance187.TextHAlignAsString = "Left"
        Me.uddHKSKlasse.DisplayLayout.Override.HeaderAppearance = Appearance187
        Me.uddHKSKlasse.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddHKSKlasse.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance188.BackColor = System.Drawing.SystemColors.Window
        Appearance188.BorderColor = System.Drawing.Color.Silver
        Me.uddHKSKlasse.DisplayLayout.Override.RowAppearance = Appearance188
        Me.uddHKSKlasse.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance189.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddHKSKlasse.DisplayLayout.Override.TemplateAddRowAppearance = Appearance189
        Me.uddHKSKlasse.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddHKSKlasse.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddHKSKlasse.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddHKSKlasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddHKSKlasse.Location = New System.Drawing.Point(552, 56)
        Me.uddHKSKlasse.Name = "uddHKSKlasse"
        Me.uddHKSKlasse.Size = New System.Drawing.Size(344, 88)
        Me.uddHKSKlasse.TabIndex = 23
        Me.uddHKSKlasse.Text = "UltraDropDown1"
        Me.uddHKSKlasse.Visible = False
        '
        'btnPrinttbpgMess
        '
        Me.btnPrinttbpgMess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgMess.Image = CType(resources.GetObject("btnPrinttbpgMess.Image"), System.Drawing.Image)
        Me.btnPrinttbpgMess.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgMess.Location = New System.Drawing.Point(882, 555)
        Me.btnPrinttbpgMess.Name = "btnPrinttbpgMess"
        Me.btnPrinttbpgMess.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgMess.TabIndex = 18
        Me.btnPrinttbpgMess.Text = "drucken"
        '
        'btnExceltbpgMess
        '
        Me.btnExceltbpgMess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgMess.Image = CType(resources.GetObject("btnExceltbpgMess.Image"), System.Drawing.Image)
        Me.btnExceltbpgMess.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgMess.Location = New System.Drawing.Point(784, 555)
        Me.btnExceltbpgMess.Name = "btnExceltbpgMess"
        Me.btnExceltbpgMess.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgMess.TabIndex = 17
        Me.btnExceltbpgMess.Text = "Excel Export"
        Me.btnExceltbpgMess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddMess
        '
        Appearance190.BackColor = System.Drawing.SystemColors.Window
        Appearance190.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddMess.DisplayLayout.Appearance = Appearance190
        UltraGridColumn772.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn772.Header.VisiblePosition = 0
        UltraGridColumn773.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn773.Header.VisiblePosition = 1
        UltraGridBand48.Columns.AddRange(New Object() {UltraGridColumn772, UltraGridColumn773})
        Me.uddMess.DisplayLayout.BandsSerializer.Add(UltraGridBand48)
        Me.uddMess.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddMess.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance191.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance191.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance191.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance191.BorderColor = System.Drawing.SystemColors.Window
        Me.uddMess.DisplayLayout.GroupByBox.Appearance = Appearance191
        Appearance192.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddMess.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance192
        Me.uddMess.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance193.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance193.BackColor2 = System.Drawing.SystemColors.Control
        Appearance193.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance193.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddMess.DisplayLayout.GroupByBox.PromptAppearance = Appearance193
        Me.uddMess.DisplayLayout.MaxColScrollRegions = 1
        Me.uddMess.DisplayLayout.MaxRowScrollRegions = 1
        Appearance194.BackColor = System.Drawing.SystemColors.Window
        Appearance194.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddMess.DisplayLayout.Override.ActiveCellAppearance = Appearance194
        Appearance314.BackColor = System.Drawing.SystemColors.Highlight
        Appearance314.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddMess.DisplayLayout.Override.ActiveRowAppearance = Appearance314
        Me.uddMess.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddMess.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance195.BackColor = System.Drawing.SystemColors.Window
        Me.uddMess.DisplayLayout.Override.CardAreaAppearance = Appearance195
        Appearance196.BorderColor = System.Drawing.Color.Silver
        Appearance196.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddMess.DisplayLayout.Override.CellAppearance = Appearance196
        Me.uddMess.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddMess.DisplayLayout.Override.CellPadding = 0
        Appearance197.BackColor = System.Drawing.SystemColors.Control
        Appearance197.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance197.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance197.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance197.BorderColor = System.Drawing.SystemColors.Window
        Me.uddMess.DisplayLayout.Override.GroupByRowAppearance = Appearance197
        Appearance198.TextHAlignAsString = "Left"
        Me.uddMess.DisplayLayout.Override.HeaderAppearance = Appearance198
        Me.uddMess.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddMess.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance199.BackColor = System.Drawing.SystemColors.Window
        Appearance199.BorderColor = System.Drawing.Color.Silver
        Me.uddMess.DisplayLayout.Override.RowAppearance = Appearance199
        Me.uddMess.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance200.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddMess.DisplayLayout.Override.TemplateAddRowAppearance = Appearance200
        Me.uddMess.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddMess.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddMess.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddMess.DisplayMember = "Baumart"
        Me.uddMess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddMess.Location = New System.Drawing.Point(560, 200)
        Me.uddMess.Name = "uddMess"
        Me.uddMess.Size = New System.Drawing.Size(344, 88)
        Me.uddMess.TabIndex = 22
        Me.uddMess.Text = "UltraDropDown1"
        Me.uddMess.ValueMember = "IDBa"
        Me.uddMess.Visible = False
        '
        'ugrMess
        '
        Me.ugrMess.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance201.BackColor = System.Drawing.SystemColors.Control
        Appearance201.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrMess.DisplayLayout.Appearance = Appearance201
        Me.ugrMess.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn774.Header.VisiblePosition = 0
        UltraGridColumn774.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn774.Width = 136
        UltraGridColumn775.Header.VisiblePosition = 1
        UltraGridColumn775.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn775.Width = 94
        UltraGridColumn776.Header.VisiblePosition = 2
        UltraGridColumn776.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn776.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Integer]
        UltraGridColumn776.Width = 8
        UltraGridBand49.Columns.AddRange(New Object() {UltraGridColumn774, UltraGridColumn775, UltraGridColumn776})
        Me.ugrMess.DisplayLayout.BandsSerializer.Add(UltraGridBand49)
        Appearance202.FontData.BoldAsString = "True"
        Me.ugrMess.DisplayLayout.CaptionAppearance = Appearance202
        Appearance203.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrMess.DisplayLayout.Override.ActiveCellAppearance = Appearance203
        Appearance204.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance204.BorderColor = System.Drawing.Color.Gray
        Appearance204.ForeColor = System.Drawing.Color.Blue
        Appearance204.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrMess.DisplayLayout.Override.ActiveRowAppearance = Appearance204
        Me.ugrMess.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Me.ugrMess.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrMess.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrMess.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance205.BackColor = System.Drawing.Color.Transparent
        Me.ugrMess.DisplayLayout.Override.CardAreaAppearance = Appearance205
        Appearance206.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrMess.DisplayLayout.Override.CellAppearance = Appearance206
        Appearance207.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrMess.DisplayLayout.Override.DataErrorRowAppearance = Appearance207
        Appearance208.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrMess.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance208
        Me.ugrMess.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance209.BorderColor = System.Drawing.Color.Silver
        Me.ugrMess.DisplayLayout.Override.RowAppearance = Appearance209
        Me.ugrMess.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance210.BackColor = System.Drawing.SystemColors.Highlight
        Appearance210.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance210.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrMess.DisplayLayout.Override.SelectedCellAppearance = Appearance210
        Appearance211.BackColor = System.Drawing.SystemColors.Info
        Appearance211.ForeColor = System.Drawing.Color.Blue
        Me.ugrMess.DisplayLayout.Override.SelectedRowAppearance = Appearance211
        Me.ugrMess.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrMess.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance212.BackColor = System.Drawing.SystemColors.Info
        Appearance212.ForeColor = System.Drawing.Color.Black
        Me.ugrMess.DisplayLayout.Override.TemplateAddRowAppearance = Appearance212
        Me.ugrMess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    End Sub

End Class
