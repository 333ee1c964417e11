Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem53 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem55 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem60 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem61 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem62 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem63 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem64 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem65 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem66 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem67 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem68 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem69 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem70 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem71 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem72 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem73 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem74 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem75 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem76 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem77 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem78 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem79 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem80 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem81 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem82 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem83 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem84 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem85 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem86 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem87 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem88 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem89 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem90 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem91 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem92 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem93 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem94 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem95 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem96 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem97 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem98 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem99 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem100 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem101 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem102 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem103 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem104 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem105 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem106 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem107 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem108 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem109 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem110 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem111 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem112 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem113 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem114 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem115 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem116 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem117 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem118 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem119 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem120 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem121 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem122 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem123 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem124 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem125 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem126 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem127 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem128 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem129 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem130 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem131 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem132 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem133 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem134 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem135 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem136 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem137 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem138 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem139 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem140 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem141 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem142 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem143 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem144 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem145 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem146 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem147 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem148 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem149 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem150 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem151 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem152 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem153 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem154 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem155 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem156 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem157 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem158 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem159 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem160 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem161 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem162 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem163 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem164 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem165 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem166 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem167 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem168 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem169 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem170 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem171 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem172 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem173 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.ucbgutnSTH.TabIndex = 11
        '
        'ucbgutvIL
        '
        Appearance60.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance60.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ucbgutvIL.Appearance = Appearance60
        Me.ucbgutvIL.CheckedListSettings.CheckStateMember = ""
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutvIL.DisplayLayout.Appearance = Appearance61
        UltraGridColumn85.Header.VisiblePosition = 0
        UltraGridColumn85.Hidden = True
        UltraGridColumn86.Header.VisiblePosition = 1
        UltraGridColumn86.Width = 55
        UltraGridColumn87.Header.VisiblePosition = 2
        UltraGridColumn87.Hidden = True
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn85, UltraGridColumn86, UltraGridColumn87})
        Me.ucbgutvIL.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.ucbgutvIL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutvIL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutvIL.DisplayLayout.Override.CellAppearance = Appearance62
        Me.ucbgutvIL.DisplayLayout.Override.CellPadding = 0
        Me.ucbgutvIL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutvIL.DisplayLayout.Override.RowAppearance = Appearance63
        Me.ucbgutvIL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.ucbgutvIL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutvIL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutvIL.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutvIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutvIL.Location = New System.Drawing.Point(6, 30)
        Me.ucbgutvIL.Name = "ucbgutvIL"
        Me.ucbgutvIL.Size = New System.Drawing.Size(48, 23)
        Me.ucbgutvIL.SyncWithCurrencyManager = True
        Me.ucbgutvIL.TabIndex = 12
        '
        'ucbgutbIL
        '
        Appearance64.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgutbIL.Appearance = Appearance64
        Me.ucbgutbIL.CheckedListSettings.CheckStateMember = ""
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutbIL.DisplayLayout.Appearance = Appearance65
        UltraGridColumn88.Header.VisiblePosition = 0
        UltraGridColumn88.Hidden = True
        UltraGridColumn89.Header.VisiblePosition = 1
        UltraGridColumn89.Width = 44
        UltraGridColumn90.Header.VisiblePosition = 2
        UltraGridColumn90.Hidden = True
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn88, UltraGridColumn89, UltraGridColumn90})
        Me.ucbgutbIL.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.ucbgutbIL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutbIL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance66.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance66.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance66.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbgutbIL.DisplayLayout.GroupByBox.Appearance = Appearance66
        Appearance67.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbgutbIL.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance67
        Me.ucbgutbIL.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance68.BackColor2 = System.Drawing.SystemColors.Control
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbgutbIL.DisplayLayout.GroupByBox.PromptAppearance = Appearance68
        Me.ucbgutbIL.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbgutbIL.DisplayLayout.MaxRowScrollRegions = 1
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Appearance69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbgutbIL.DisplayLayout.Override.ActiveCellAppearance = Appearance69
        Appearance70.BackColor = System.Drawing.SystemColors.Highlight
        Appearance70.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbgutbIL.DisplayLayout.Override.ActiveRowAppearance = Appearance70
        Me.ucbgutbIL.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbgutbIL.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Me.ucbgutbIL.DisplayLayout.Override.CardAreaAppearance = Appearance71
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Appearance72.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutbIL.DisplayLayout.Override.CellAppearance = Appearance72
        Me.ucbgutbIL.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbgutbIL.DisplayLayout.Override.CellPadding = 0
        Appearance73.BackColor = System.Drawing.SystemColors.Control
        Appearance73.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance73.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbgutbIL.DisplayLayout.Override.GroupByRowAppearance = Appearance73
        Appearance74.TextHAlignAsString = "Left"
        Me.ucbgutbIL.DisplayLayout.Override.HeaderAppearance = Appearance74
        Me.ucbgutbIL.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbgutbIL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutbIL.DisplayLayout.Override.RowAppearance = Appearance75
        Me.ucbgutbIL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbgutbIL.DisplayLayout.Override.TemplateAddRowAppearance = Appearance76
        Me.ucbgutbIL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutbIL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutbIL.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutbIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutbIL.Location = New System.Drawing.Point(62, 30)
        Me.ucbgutbIL.Name = "ucbgutbIL"
        Me.ucbgutbIL.Size = New System.Drawing.Size(50, 23)
        Me.ucbgutbIL.SyncWithCurrencyManager = True
        Me.ucbgutbIL.TabIndex = 13
        '
        'cbKlamm
        '
        Me.cbKlamm.Location = New System.Drawing.Point(123, 66)
        Me.cbKlamm.Name = "cbKlamm"
        Me.cbKlamm.Size = New System.Drawing.Size(16, 16)
        Me.cbKlamm.TabIndex = 14
        '
        'lblKlamm
        '
        Me.lblKlamm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKlamm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKlamm.Location = New System.Drawing.Point(16, 64)
        Me.lblKlamm.Name = "lblKlamm"
        Me.lblKlamm.Size = New System.Drawing.Size(104, 16)
        Me.lblKlamm.TabIndex = 91
        Me.lblKlamm.Text = "Klammerstamm :"
        Me.lblKlamm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblgutn
        '
        Me.lblgutn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgutn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblgutn.Location = New System.Drawing.Point(112, 16)
        Me.lblgutn.Name = "lblgutn"
        Me.lblgutn.Size = New System.Drawing.Size(62, 16)
        Me.lblgutn.TabIndex = 89
        Me.lblgutn.Text = "nächste:"
        Me.lblgutn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbllgutb
        '
        Me.lbllgutb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllgutb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllgutb.Location = New System.Drawing.Point(72, 16)
        Me.lbllgutb.Name = "lbllgutb"
        Me.lbllgutb.Size = New System.Drawing.Size(36, 16)
        Me.lbllgutb.TabIndex = 88
        Me.lbllgutb.Text = "bis :"
        Me.lbllgutb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbllgutv
        '
        Me.lbllgutv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllgutv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllgutv.Location = New System.Drawing.Point(16, 16)
        Me.lbllgutv.Name = "lbllgutv"
        Me.lbllgutv.Size = New System.Drawing.Size(36, 16)
        Me.lbllgutv.TabIndex = 87
        Me.lbllgutv.Text = "von :"
        Me.lbllgutv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpBegr
        '
        Me.grpBegr.Controls.Add(Me.ucbeBHDmax)
        Me.grpBegr.Controls.Add(Me.lblVol)
        Me.grpBegr.Controls.Add(Me.ucbEHBegr)
        Me.grpBegr.Controls.Add(Me.ucbeBHDmin)
        Me.grpBegr.Controls.Add(Me.lblBgrmin)
        Me.grpBegr.Controls.Add(Me.ucbeVolmin)
        Me.grpBegr.Controls.Add(Me.lblBgrmax)
        Me.grpBegr.Controls.Add(Me.ucbeVolmax)
        Me.grpBegr.Controls.Add(Me.lblEHBegr)
        Me.grpBegr.Controls.Add(Me.lblBgrBHD)
        Me.grpBegr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBegr.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpBegr.Location = New System.Drawing.Point(8, 184)
        Me.grpBegr.Name = "grpBegr"
        Me.grpBegr.Size = New System.Drawing.Size(176, 104)
        Me.grpBegr.TabIndex = 85
        Me.grpBegr.TabStop = False
        Me.grpBegr.Text = "Begrenzung"
        '
        'ucbeBHDmax
        '
        Appearance77.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeBHDmax.Appearance = Appearance77
        Me.ucbeBHDmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem50.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem50.DisplayText = ""
        ValueListItem51.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem51.DisplayText = ""
        ValueListItem52.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem52.DisplayText = ""
        ValueListItem53.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem53.DisplayText = ""
        ValueListItem54.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        ValueListItem54.DisplayText = ""
        ValueListItem55.DataValue = New Decimal(New Integer() {60, 0, 0, 0})
        ValueListItem56.DataValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueListItem57.DataValue = New Decimal(New Integer() {80, 0, 0, 0})
        ValueListItem58.DataValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueListItem59.DataValue = New Decimal(New Integer() {100, 0, 0, 0})
        ValueListItem60.DataValue = New Decimal(New Integer() {150, 0, 0, 0})
        ValueListItem61.DataValue = New Decimal(New Integer() {200, 0, 0, 0})
        ValueListItem62.DataValue = New Decimal(New Integer() {250, 0, 0, 0})
        ValueListItem63.DataValue = New Decimal(New Integer() {300, 0, 0, 0})
        ValueListItem64.DataValue = New Decimal(New Integer() {350, 0, 0, 0})
        ValueListItem65.DataValue = New Decimal(New Integer() {400, 0, 0, 0})
        ValueListItem66.DataValue = New Decimal(New Integer() {450, 0, 0, 0})
        ValueListItem67.DataValue = New Decimal(New Integer() {500, 0, 0, 0})
        ValueListItem68.DataValue = New Decimal(New Integer() {600, 0, 0, 0})
        ValueListItem69.DataValue = New Decimal(New Integer() {700, 0, 0, 0})
        ValueListItem70.DataValue = New Decimal(New Integer() {800, 0, 0, 0})
        ValueListItem71.DataValue = New Decimal(New Integer() {900, 0, 0, 0})
        ValueListItem72.DataValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ucbeBHDmax.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem50, ValueListItem51, ValueListItem52, ValueListItem53, ValueListItem54, ValueListItem55, ValueListItem56, ValueListItem57, ValueListItem58, ValueListItem59, ValueListItem60, ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64, ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68, ValueListItem69, ValueListItem70, ValueListItem71, ValueListItem72})
        Me.ucbeBHDmax.Location = New System.Drawing.Point(120, 53)
        Me.ucbeBHDmax.Name = "ucbeBHDmax"
        Me.ucbeBHDmax.NullText = "0"
        Me.ucbeBHDmax.Size = New System.Drawing.Size(48, 21)
        Me.ucbeBHDmax.TabIndex = 19
        Me.ucbeBHDmax.Text = "0"
        '
        'lblVol
        '
        Me.lblVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVol.Location = New System.Drawing.Point(8, 77)
        Me.lblVol.Name = "lblVol"
        Me.lblVol.Size = New System.Drawing.Size(56, 21)
        Me.lblVol.TabIndex = 97
        Me.lblVol.Text = "Volumen :"
        Me.lblVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbEHBegr
        '
        Appearance78.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbEHBegr.Appearance = Appearance78
        Me.ucbEHBegr.CheckedListSettings.CheckStateMember = ""
        Me.ucbEHBegr.Cursor = System.Windows.Forms.Cursors.Default
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbEHBegr.DisplayLayout.Appearance = Appearance79
        Me.ucbEHBegr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbEHBegr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance80.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbEHBegr.DisplayLayout.GroupByBox.Appearance = Appearance80
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbEHBegr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance81
        Me.ucbEHBegr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance82.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance82.BackColor2 = System.Drawing.SystemColors.Control
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbEHBegr.DisplayLayout.GroupByBox.PromptAppearance = Appearance82
        Me.ucbEHBegr.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbEHBegr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbEHBegr.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.SystemColors.Highlight
        Appearance84.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbEHBegr.DisplayLayout.Override.ActiveRowAppearance = Appearance84
        Me.ucbEHBegr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbEHBegr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Me.ucbEHBegr.DisplayLayout.Override.CardAreaAppearance = Appearance85
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Appearance86.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbEHBegr.DisplayLayout.Override.CellAppearance = Appearance86
        Me.ucbEHBegr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbEHBegr.DisplayLayout.Override.CellPadding = 0
        Appearance87.BackColor = System.Drawing.SystemColors.Control
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbEHBegr.DisplayLayout.Override.GroupByRowAppearance = Appearance87
        Appearance88.TextHAlignAsString = "Left"
        Me.ucbEHBegr.DisplayLayout.Override.HeaderAppearance = Appearance88
        Me.ucbEHBegr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbEHBegr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.ucbEHBegr.DisplayLayout.Override.RowAppearance = Appearance89
        Me.ucbEHBegr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbEHBegr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance90
        Me.ucbEHBegr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbEHBegr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbEHBegr.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbEHBegr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbEHBegr.Location = New System.Drawing.Point(64, 16)
        Me.ucbEHBegr.Name = "ucbEHBegr"
        Me.ucbEHBegr.Size = New System.Drawing.Size(104, 23)
        Me.ucbEHBegr.SyncWithCurrencyManager = True
        Me.ucbEHBegr.TabIndex = 18
        '
        'ucbeBHDmin
        '
        Appearance91.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeBHDmin.Appearance = Appearance91
        Me.ucbeBHDmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem73.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem73.DisplayText = ""
        ValueListItem74.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem74.DisplayText = ""
        ValueListItem75.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem75.DisplayText = ""
        ValueListItem76.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem76.DisplayText = ""
        ValueListItem77.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        ValueListItem77.DisplayText = ""
        ValueListItem78.DataValue = New Decimal(New Integer() {60, 0, 0, 0})
        ValueListItem79.DataValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueListItem80.DataValue = New Decimal(New Integer() {80, 0, 0, 0})
        ValueListItem81.DataValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueListItem82.DataValue = New Decimal(New Integer() {100, 0, 0, 0})
        ValueListItem83.DataValue = New Decimal(New Integer() {150, 0, 0, 0})
        ValueListItem84.DataValue = New Decimal(New Integer() {200, 0, 0, 0})
        ValueListItem85.DataValue = New Decimal(New Integer() {250, 0, 0, 0})
        ValueListItem86.DataValue = New Decimal(New Integer() {300, 0, 0, 0})
        ValueListItem87.DataValue = New Decimal(New Integer() {350, 0, 0, 0})
        ValueListItem88.DataValue = New Decimal(New Integer() {400, 0, 0, 0})
        ValueListItem89.DataValue = New Decimal(New Integer() {450, 0, 0, 0})
        ValueListItem90.DataValue = New Decimal(New Integer() {500, 0, 0, 0})
        ValueListItem91.DataValue = New Decimal(New Integer() {600, 0, 0, 0})
        ValueListItem92.DataValue = New Decimal(New Integer() {700, 0, 0, 0})
        ValueListItem93.DataValue = New Decimal(New Integer() {800, 0, 0, 0})
        ValueListItem94.DataValue = New Decimal(New Integer() {900, 0, 0, 0})
        ValueListItem95.DataValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ucbeBHDmin.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79, ValueListItem80, ValueListItem81, ValueListItem82, ValueListItem83, ValueListItem84, ValueListItem85, ValueListItem86, ValueListItem87, ValueListItem88, ValueListItem89, ValueListItem90, ValueListItem91, ValueListItem92, ValueListItem93, ValueListItem94, ValueListItem95})
        Me.ucbeBHDmin.Location = New System.Drawing.Point(64, 53)
        Me.ucbeBHDmin.Name = "ucbeBHDmin"
        Me.ucbeBHDmin.NullText = "0"
        Me.ucbeBHDmin.Size = New System.Drawing.Size(48, 21)
        Me.ucbeBHDmin.TabIndex = 98
        Me.ucbeBHDmin.Text = "0"
        '
        'lblBgrmin
        '
        Me.lblBgrmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBgrmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBgrmin.Location = New System.Drawing.Point(64, 38)
        Me.lblBgrmin.Name = "lblBgrmin"
        Me.lblBgrmin.Size = New System.Drawing.Size(48, 16)
        Me.lblBgrmin.TabIndex = 100
        Me.lblBgrmin.Text = "min :"
        Me.lblBgrmin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ucbeVolmin
        '
        Appearance92.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeVolmin.Appearance = Appearance92
        Me.ucbeVolmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem96.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem96.DisplayText = ""
        ValueListItem97.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem97.DisplayText = ""
        ValueListItem98.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem98.DisplayText = ""
        ValueListItem99.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem99.DisplayText = ""
        ValueListItem100.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        ValueListItem100.DisplayText = ""
        ValueListItem101.DataValue = New Decimal(New Integer() {60, 0, 0, 0})
        ValueListItem102.DataValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueListItem103.DataValue = New Decimal(New Integer() {80, 0, 0, 0})
        ValueListItem104.DataValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueListItem105.DataValue = New Decimal(New Integer() {100, 0, 0, 0})
        ValueListItem106.DataValue = New Decimal(New Integer() {150, 0, 0, 0})
        ValueListItem107.DataValue = New Decimal(New Integer() {200, 0, 0, 0})
        ValueListItem108.DataValue = New Decimal(New Integer() {250, 0, 0, 0})
        ValueListItem109.DataValue = New Decimal(New Integer() {300, 0, 0, 0})
        ValueListItem110.DataValue = New Decimal(New Integer() {350, 0, 0, 0})
        ValueListItem111.DataValue = New Decimal(New Integer() {400, 0, 0, 0})
        ValueListItem112.DataValue = New Decimal(New Integer() {450, 0, 0, 0})
        ValueListItem113.DataValue = New Decimal(New Integer() {500, 0, 0, 0})
        ValueListItem114.DataValue = New Decimal(New Integer() {600, 0, 0, 0})
        ValueListItem115.DataValue = New Decimal(New Integer() {700, 0, 0, 0})
        ValueListItem116.DataValue = New Decimal(New Integer() {800, 0, 0, 0})
        ValueListItem117.DataValue = New Decimal(New Integer() {900, 0, 0, 0})
        ValueListItem118.DataValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ucbeVolmin.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem96, ValueListItem97, ValueListItem98, ValueListItem99, ValueListItem100, ValueListItem101, ValueListItem102, ValueListItem103, ValueListItem104, ValueListItem105, ValueListItem106, ValueListItem107, ValueListItem108, ValueListItem109, ValueListItem110, ValueListItem111, ValueListItem112, ValueListItem113, ValueListItem114, ValueListItem115, ValueListItem116, ValueListItem117, ValueListItem118})
        Me.ucbeVolmin.Location = New System.Drawing.Point(64, 77)
        Me.ucbeVolmin.Name = "ucbeVolmin"
        Me.ucbeVolmin.NullText = "0"
        Me.ucbeVolmin.Size = New System.Drawing.Size(48, 21)
        Me.ucbeVolmin.TabIndex = 99
        Me.ucbeVolmin.Text = "0"
        '
        'lblBgrmax
        '
        Me.lblBgrmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBgrmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBgrmax.Location = New System.Drawing.Point(120, 38)
        Me.lblBgrmax.Name = "lblBgrmax"
        Me.lblBgrmax.Size = New System.Drawing.Size(48, 16)
        Me.lblBgrmax.TabIndex = 101
        Me.lblBgrmax.Text = "max :"
        Me.lblBgrmax.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ucbeVolmax
        '
        Appearance93.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeVolmax.Appearance = Appearance93
        Me.ucbeVolmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem119.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem119.DisplayText = ""
        ValueListItem120.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem120.DisplayText = ""
        ValueListItem121.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem121.DisplayText = ""
        ValueListItem122.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem122.DisplayText = ""
        ValueListItem123.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        ValueListItem123.DisplayText = ""
        ValueListItem124.DataValue = New Decimal(New Integer() {60, 0, 0, 0})
        ValueListItem125.DataValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueListItem126.DataValue = New Decimal(New Integer() {80, 0, 0, 0})
        ValueListItem127.DataValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueListItem128.DataValue = New Decimal(New Integer() {100, 0, 0, 0})
        ValueListItem129.DataValue = New Decimal(New Integer() {150, 0, 0, 0})
        ValueListItem130.DataValue = New Decimal(New Integer() {200, 0, 0, 0})
        ValueListItem131.DataValue = New Decimal(New Integer() {250, 0, 0, 0})
        ValueListItem132.DataValue = New Decimal(New Integer() {300, 0, 0, 0})
        ValueListItem133.DataValue = New Decimal(New Integer() {350, 0, 0, 0})
        ValueListItem134.DataValue = New Decimal(New Integer() {400, 0, 0, 0})
        ValueListItem135.DataValue = New Decimal(New Integer() {450, 0, 0, 0})
        ValueListItem136.DataValue = New Decimal(New Integer() {500, 0, 0, 0})
        ValueListItem137.DataValue = New Decimal(New Integer() {600, 0, 0, 0})
        ValueListItem138.DataValue = New Decimal(New Integer() {700, 0, 0, 0})
        ValueListItem139.DataValue = New Decimal(New Integer() {800, 0, 0, 0})
        ValueListItem140.DataValue = New Decimal(New Integer() {900, 0, 0, 0})
        ValueListItem141.DataValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ucbeVolmax.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem119, ValueListItem120, ValueListItem121, ValueListItem122, ValueListItem123, ValueListItem124, ValueListItem125, ValueListItem126, ValueListItem127, ValueListItem128, ValueListItem129, ValueListItem130, ValueListItem131, ValueListItem132, ValueListItem133, ValueListItem134, ValueListItem135, ValueListItem136, ValueListItem137, ValueListItem138, ValueListItem139, ValueListItem140, ValueListItem141})
        Me.ucbeVolmax.Location = New System.Drawing.Point(120, 77)
        Me.ucbeVolmax.Name = "ucbeVolmax"
        Me.ucbeVolmax.NullText = "0"
        Me.ucbeVolmax.Size = New System.Drawing.Size(48, 21)
        Me.ucbeVolmax.TabIndex = 20
        Me.ucbeVolmax.Text = "0"
        '
        'lblEHBegr
        '
        Me.lblEHBegr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEHBegr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEHBegr.Location = New System.Drawing.Point(8, 17)
        Me.lblEHBegr.Name = "lblEHBegr"
        Me.lblEHBegr.Size = New System.Drawing.Size(48, 16)
        Me.lblEHBegr.TabIndex = 87
        Me.lblEHBegr.Text = "Einheit :"
        Me.lblEHBegr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBgrBHD
        '
        Me.lblBgrBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBgrBHD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBgrBHD.Location = New System.Drawing.Point(8, 53)
        Me.lblBgrBHD.Name = "lblBgrBHD"
        Me.lblBgrBHD.Size = New System.Drawing.Size(56, 21)
        Me.lblBgrBHD.TabIndex = 102
        Me.lblBgrBHD.Text = "BHD :"
        Me.lblBgrBHD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpLange
        '
        Me.grpLange.Controls.Add(Me.lblZugabe)
        Me.grpLange.Controls.Add(Me.PictureBox4)
        Me.grpLange.Controls.Add(Me.lbllgm2)
        Me.grpLange.Controls.Add(Me.lbllgm3)
        Me.grpLange.Controls.Add(Me.lbllgm1)
        Me.grpLange.Controls.Add(Me.lblzugmin)
        Me.grpLange.Controls.Add(Me.ucbeLMin)
        Me.grpLange.Controls.Add(Me.ucbeLMax)
        Me.grpLange.Controls.Add(Me.lbllangmax)
        Me.grpLange.Controls.Add(Me.lbllangmin)
        Me.grpLange.Controls.Add(Me.lblRund)
        Me.grpLange.Controls.Add(Me.ucbRund)
        Me.grpLange.Controls.Add(Me.ucbLaeZu)
        Me.grpLange.Controls.Add(Me.ucbeueberm)
        Me.grpLange.Controls.Add(Me.lblEH)
        Me.grpLange.Controls.Add(Me.uneLZugMincm)
        Me.grpLange.Controls.Add(Me.lblZmincm)
        Me.grpLange.Controls.Add(Me.lblEHNr)
        Me.grpLange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLange.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.grpLange.Location = New System.Drawing.Point(192, 16)
        Me.grpLange.Name = "grpLange"
        Me.grpLange.Size = New System.Drawing.Size(296, 96)
        Me.grpLange.TabIndex = 104
        Me.grpLange.TabStop = False
        Me.grpLange.Text = "Länge"
        '
        'lblZugabe
        '
        Me.lblZugabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZugabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZugabe.Location = New System.Drawing.Point(160, 18)
        Me.lblZugabe.Name = "lblZugabe"
        Me.lblZugabe.Size = New System.Drawing.Size(128, 16)
        Me.lblZugabe.TabIndex = 92
        Me.lblZugabe.Text = "Zugabe:"
        Me.lblZugabe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(154, 16)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 72)
        Me.PictureBox4.TabIndex = 132
        Me.PictureBox4.TabStop = False
        '
        'lbllgm2
        '
        Me.lbllgm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllgm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllgm2.Location = New System.Drawing.Point(128, 42)
        Me.lbllgm2.Name = "lbllgm2"
        Me.lbllgm2.Size = New System.Drawing.Size(20, 16)
        Me.lbllgm2.TabIndex = 135
        Me.lbllgm2.Text = "m "
        Me.lbllgm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbllgm3
        '
        Me.lbllgm3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllgm3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllgm3.Location = New System.Drawing.Point(128, 67)
        Me.lbllgm3.Name = "lbllgm3"
        Me.lbllgm3.Size = New System.Drawing.Size(20, 16)
        Me.lbllgm3.TabIndex = 134
        Me.lbllgm3.Text = "m "
        Me.lbllgm3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbllgm1
        '
        Me.lbllgm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllgm1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllgm1.Location = New System.Drawing.Point(128, 16)
        Me.lbllgm1.Name = "lbllgm1"
        Me.lbllgm1.Size = New System.Drawing.Size(20, 16)
        Me.lbllgm1.TabIndex = 133
        Me.lbllgm1.Text = "m "
        Me.lbllgm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblzugmin
        '
        Me.lblzugmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblzugmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblzugmin.Location = New System.Drawing.Point(168, 68)
        Me.lblzugmin.Name = "lblzugmin"
        Me.lblzugmin.Size = New System.Drawing.Size(32, 16)
        Me.lblzugmin.TabIndex = 108
        Me.lblzugmin.Text = "min:"
        Me.lblzugmin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucbeLMin
        '
        Appearance94.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeLMin.Appearance = Appearance94
        Me.ucbeLMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem142.DataValue = New Decimal(New Integer() {5, 0, 0, 65536})
        ValueListItem143.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem144.DataValue = New Decimal(New Integer() {15, 0, 0, 65536})
        ValueListItem145.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem146.DataValue = New Decimal(New Integer() {25, 0, 0, 65536})
        ValueListItem147.DataValue = New Decimal(New Integer() {3, 0, 0, 0})
        ValueListItem148.DataValue = New Decimal(New Integer() {35, 0, 0, 65536})
        ValueListItem149.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem150.DataValue = New Decimal(New Integer() {45, 0, 0, 65536})
        ValueListItem151.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem152.DataValue = New Decimal(New Integer() {55, 0, 0, 65536})
        ValueListItem153.DataValue = New Decimal(New Integer() {6, 0, 0, 0})
        ValueListItem154.DataValue = New Decimal(New Integer() {65, 0, 0, 65536})
        ValueListItem155.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem156.DataValue = New Decimal(New Integer() {75, 0, 0, 65536})
        ValueListItem157.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem158.DataValue = New Decimal(New Integer() {85, 0, 0, 65536})
        ValueListItem159.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem160.DataValue = New Decimal(New Integer() {95, 0, 0, 65536})
        ValueListItem161.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem162.DataValue = New Decimal(New Integer() {105, 0, 0, 65536})
        ValueListItem163.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem164.DataValue = New Decimal(New Integer() {115, 0, 0, 65536})
        ValueListItem165.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem166.DataValue = New Decimal(New Integer() {125, 0, 0, 65536})
        ValueListItem167.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem168.DataValue = New Decimal(New Integer() {135, 0, 0, 65536})
        ValueListItem169.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem170.DataValue = New Decimal(New Integer() {145, 0, 0, 65536})
        ValueListItem171.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem172.DataValue = New Decimal(New Integer() {155, 0, 0, 65536})
        ValueListItem173.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        Me.ucbeLMin.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem142, ValueListItem143, ValueListItem144, ValueListItem145, ValueListItem146, ValueListItem147, ValueListItem148, ValueListItem149, ValueListItem150, ValueListItem151, ValueListItem152, ValueListItem153, ValueListItem154, ValueListItem155, ValueListItem156, ValueListItem157, ValueListItem158, ValueListItem159, ValueListItem160, ValueListItem161, ValueListItem162, ValueListItem163, ValueListItem164, ValueListItem165, ValueListItem166, ValueListItem167, ValueListItem168, ValueListItem169, ValueListItem170, ValueListItem171, ValueListItem172, ValueListItem173})
        Me.ucbeLMin.Location = New System.Drawing.Point(64, 16)
        Me.ucbeLMin.Name = "ucbeLMin"
    End Sub

End Class
