Partial Class formVork
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Defm2Erhebungsart", -1)
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDErhArt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erhebungsart")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M4EnergieholzNutzung", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBaGr", -1, "uddBaGr")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DerbholzNutz_pz")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReisigNutz_pz")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dmax_cmmR")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout2 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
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
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM4HKSSorte", -1)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorte")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugBezGrID")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeBez")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeWert")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeEinheit")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeMin_cm")
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'ucbForm
        '
        Me.ucbForm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbForm.Location = New System.Drawing.Point(117, 42)
        Me.ucbForm.Name = "ucbForm"
        Me.ucbForm.Size = New System.Drawing.Size(196, 23)
        Me.ucbForm.SyncWithCurrencyManager = True
        Me.ucbForm.TabIndex = 65
        '
        'ucbErh
        '
        Appearance90.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbErh.Appearance = Appearance90
        Me.ucbErh.CheckedListSettings.CheckStateMember = ""
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbErh.DisplayLayout.Appearance = Appearance91
        UltraGridColumn103.Header.VisiblePosition = 0
        UltraGridColumn103.Hidden = True
        UltraGridColumn104.Header.VisiblePosition = 1
        UltraGridColumn105.Header.VisiblePosition = 2
        UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn103, UltraGridColumn104, UltraGridColumn105})
        Me.ucbErh.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Me.ucbErh.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbErh.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbErh.DisplayLayout.GroupByBox.Appearance = Appearance92
        Appearance93.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbErh.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance93
        Me.ucbErh.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance94.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance94.BackColor2 = System.Drawing.SystemColors.Control
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbErh.DisplayLayout.GroupByBox.PromptAppearance = Appearance94
        Me.ucbErh.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbErh.DisplayLayout.MaxRowScrollRegions = 1
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbErh.DisplayLayout.Override.ActiveCellAppearance = Appearance95
        Appearance96.BackColor = System.Drawing.SystemColors.Highlight
        Appearance96.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbErh.DisplayLayout.Override.ActiveRowAppearance = Appearance96
        Me.ucbErh.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbErh.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Me.ucbErh.DisplayLayout.Override.CardAreaAppearance = Appearance97
        Appearance98.BorderColor = System.Drawing.Color.Silver
        Appearance98.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbErh.DisplayLayout.Override.CellAppearance = Appearance98
        Me.ucbErh.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        Me.ucbErh.DisplayLayout.Override.CellPadding = 0
        Appearance99.BackColor = System.Drawing.SystemColors.Control
        Appearance99.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance99.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbErh.DisplayLayout.Override.GroupByRowAppearance = Appearance99
        Appearance53.TextHAlignAsString = "Left"
        Me.ucbErh.DisplayLayout.Override.HeaderAppearance = Appearance53
        Me.ucbErh.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbErh.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.ucbErh.DisplayLayout.Override.RowAppearance = Appearance24
        Me.ucbErh.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbErh.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.ucbErh.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbErh.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbErh.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbErh.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbErh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbErh.Location = New System.Drawing.Point(93, 13)
        Me.ucbErh.Name = "ucbErh"
        Me.ucbErh.Size = New System.Drawing.Size(221, 23)
        Me.ucbErh.SyncWithCurrencyManager = True
        Me.ucbErh.TabIndex = 10
        '
        'lblErheb
        '
        Me.lblErheb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErheb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErheb.Location = New System.Drawing.Point(6, 13)
        Me.lblErheb.Name = "lblErheb"
        Me.lblErheb.Size = New System.Drawing.Size(80, 21)
        Me.lblErheb.TabIndex = 64
        Me.lblErheb.Text = "Erhebungsart:"
        Me.lblErheb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpVariante
        '
        Me.grpVariante.Controls.Add(Me.rtbVarInfo)
        Me.grpVariante.Controls.Add(Me.uceVariante)
        Me.grpVariante.Controls.Add(Me.lblVarinfo)
        Me.grpVariante.Controls.Add(Me.lblVariante)
        Me.grpVariante.Location = New System.Drawing.Point(16, 12)
        Me.grpVariante.Name = "grpVariante"
        Me.grpVariante.Size = New System.Drawing.Size(320, 195)
        Me.grpVariante.TabIndex = 150
        Me.grpVariante.TabStop = False
        Me.grpVariante.Text = "Bezeichnung"
        '
        'rtbVarInfo
        '
        Me.rtbVarInfo.Location = New System.Drawing.Point(9, 65)
        Me.rtbVarInfo.Name = "rtbVarInfo"
        Me.rtbVarInfo.Size = New System.Drawing.Size(305, 124)
        Me.rtbVarInfo.TabIndex = 140
        Me.rtbVarInfo.Text = "Standard"
        '
        'uceVariante
        '
        Appearance100.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.uceVariante.Appearance = Appearance100
        Me.uceVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem1.DisplayText = ""
        ValueListItem2.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem2.DisplayText = ""
        ValueListItem3.DataValue = New Decimal(New Integer() {3, 0, 0, 0})
        ValueListItem3.DisplayText = ""
        ValueListItem4.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem4.DisplayText = ""
        ValueListItem5.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem5.DisplayText = ""
        ValueListItem6.DataValue = New Decimal(New Integer() {6, 0, 0, 0})
        ValueListItem7.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem8.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem9.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem10.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem11.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem12.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem13.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem14.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem15.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem16.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem17.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem18.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem19.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem20.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem21.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem22.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem23.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem24.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem25.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        Me.uceVariante.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25})
        Me.uceVariante.Location = New System.Drawing.Point(93, 14)
        Me.uceVariante.Name = "uceVariante"
        Me.uceVariante.NullText = "0"
        Me.uceVariante.Size = New System.Drawing.Size(96, 21)
        Me.uceVariante.TabIndex = 139
        Me.uceVariante.Text = "1"
        '
        'lblVarinfo
        '
        Me.lblVarinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVarinfo.Location = New System.Drawing.Point(6, 42)
        Me.lblVarinfo.Name = "lblVarinfo"
        Me.lblVarinfo.Size = New System.Drawing.Size(158, 20)
        Me.lblVarinfo.TabIndex = 50
        Me.lblVarinfo.Text = "Beschreibung der Variante :"
        Me.lblVarinfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVariante
        '
        Me.lblVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariante.Location = New System.Drawing.Point(6, 16)
        Me.lblVariante.Name = "lblVariante"
        Me.lblVariante.Size = New System.Drawing.Size(92, 20)
        Me.lblVariante.TabIndex = 48
        Me.lblVariante.Text = "Variante :"
        Me.lblVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txtDistrikt)
        Me.GroupBox2.Controls.Add(Me.lblDistrikt)
        Me.GroupBox2.Controls.Add(Me.txtAbt)
        Me.GroupBox2.Controls.Add(Me.lblAbteilung)
        Me.GroupBox2.Controls.Add(Me.txtUabt)
        Me.GroupBox2.Controls.Add(Me.lblBE)
        Me.GroupBox2.Controls.Add(Me.txtRevier)
        Me.GroupBox2.Controls.Add(Me.lblRevier)
        Me.GroupBox2.Controls.Add(Me.txtTFL)
        Me.GroupBox2.Controls.Add(Me.lblTFL)
        Me.GroupBox2.Controls.Add(Me.txtBKL)
        Me.GroupBox2.Controls.Add(Me.lblBKL)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(344, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(618, 195)
        Me.GroupBox2.TabIndex = 149
        Me.GroupBox2.TabStop = False
        '
        'txtDistrikt
        '
        Me.txtDistrikt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistrikt.Location = New System.Drawing.Point(128, 76)
        Me.txtDistrikt.Name = "txtDistrikt"
        Me.txtDistrikt.Size = New System.Drawing.Size(484, 20)
        Me.txtDistrikt.TabIndex = 11
        '
        'lblDistrikt
        '
        Me.lblDistrikt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistrikt.Location = New System.Drawing.Point(8, 76)
        Me.lblDistrikt.Name = "lblDistrikt"
        Me.lblDistrikt.Size = New System.Drawing.Size(109, 20)
        Me.lblDistrikt.TabIndex = 70
        Me.lblDistrikt.Text = "Distrikt :"
        Me.lblDistrikt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAbt
        '
        Me.txtAbt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbt.Location = New System.Drawing.Point(128, 106)
        Me.txtAbt.Name = "txtAbt"
        Me.txtAbt.Size = New System.Drawing.Size(484, 20)
        Me.txtAbt.TabIndex = 12
        '
        'lblAbteilung
        '
        Me.lblAbteilung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbteilung.Location = New System.Drawing.Point(8, 106)
        Me.lblAbteilung.Name = "lblAbteilung"
        Me.lblAbteilung.Size = New System.Drawing.Size(109, 20)
        Me.lblAbteilung.TabIndex = 69
        Me.lblAbteilung.Text = "Abteilung :"
        Me.lblAbteilung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUabt
        '
        Me.txtUabt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUabt.Location = New System.Drawing.Point(128, 136)
        Me.txtUabt.Name = "txtUabt"
        Me.txtUabt.Size = New System.Drawing.Size(484, 20)
        Me.txtUabt.TabIndex = 13
        '
        'lblBE
        '
        Me.lblBE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBE.Location = New System.Drawing.Point(8, 136)
        Me.lblBE.Name = "lblBE"
        Me.lblBE.Size = New System.Drawing.Size(109, 20)
        Me.lblBE.TabIndex = 66
        Me.lblBE.Text = "BE :"
        Me.lblBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRevier
        '
        Me.txtRevier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRevier.Location = New System.Drawing.Point(128, 46)
        Me.txtRevier.Name = "txtRevier"
        Me.txtRevier.Size = New System.Drawing.Size(484, 20)
        Me.txtRevier.TabIndex = 9
        '
        'lblRevier
        '
        Me.lblRevier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRevier.Location = New System.Drawing.Point(8, 46)
        Me.lblRevier.Name = "lblRevier"
        Me.lblRevier.Size = New System.Drawing.Size(109, 20)
        Me.lblRevier.TabIndex = 65
        Me.lblRevier.Text = "Revier :"
        Me.lblRevier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTFL
        '
        Me.txtTFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTFL.Location = New System.Drawing.Point(128, 166)
        Me.txtTFL.Name = "txtTFL"
        Me.txtTFL.Size = New System.Drawing.Size(484, 20)
        Me.txtTFL.TabIndex = 14
        '
        'lblTFL
        '
        Me.lblTFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTFL.Location = New System.Drawing.Point(8, 166)
        Me.lblTFL.Name = "lblTFL"
        Me.lblTFL.Size = New System.Drawing.Size(109, 20)
        Me.lblTFL.TabIndex = 63
        Me.lblTFL.Text = "Teilfläche :"
        Me.lblTFL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBKL
        '
        Me.txtBKL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBKL.Location = New System.Drawing.Point(128, 20)
        Me.txtBKL.Name = "txtBKL"
        Me.txtBKL.Size = New System.Drawing.Size(484, 20)
        Me.txtBKL.TabIndex = 8
        '
        'lblBKL
        '
        Me.lblBKL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBKL.Location = New System.Drawing.Point(8, 16)
        Me.lblBKL.Name = "lblBKL"
        Me.lblBKL.Size = New System.Drawing.Size(108, 20)
        Me.lblBKL.TabIndex = 46
        Me.lblBKL.Text = "Betriebsklasse :"
        Me.lblBKL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDeltbpgVorkInfo
        '
        Me.btnDeltbpgVorkInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeltbpgVorkInfo.Image = CType(resources.GetObject("btnDeltbpgVorkInfo.Image"), System.Drawing.Image)
        Me.btnDeltbpgVorkInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeltbpgVorkInfo.Location = New System.Drawing.Point(114, 524)
        Me.btnDeltbpgVorkInfo.Name = "btnDeltbpgVorkInfo"
        Me.btnDeltbpgVorkInfo.Size = New System.Drawing.Size(112, 23)
        Me.btnDeltbpgVorkInfo.TabIndex = 148
        Me.btnDeltbpgVorkInfo.Text = " &löschen Hieb"
        '
        'btnSavetbpgVorkInfo
        '
        Me.btnSavetbpgVorkInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavetbpgVorkInfo.Image = CType(resources.GetObject("btnSavetbpgVorkInfo.Image"), System.Drawing.Image)
        Me.btnSavetbpgVorkInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSavetbpgVorkInfo.Location = New System.Drawing.Point(16, 523)
        Me.btnSavetbpgVorkInfo.Name = "btnSavetbpgVorkInfo"
        Me.btnSavetbpgVorkInfo.Size = New System.Drawing.Size(88, 24)
        Me.btnSavetbpgVorkInfo.TabIndex = 105
        Me.btnSavetbpgVorkInfo.Text = "    &speichern"
        '
        'grpModell
        '
        Me.grpModell.Controls.Add(Me.txtModell)
        Me.grpModell.Controls.Add(Me.lblModell)
        Me.grpModell.Controls.Add(Me.cbModell)
        Me.grpModell.Location = New System.Drawing.Point(344, 213)
        Me.grpModell.Name = "grpModell"
        Me.grpModell.Size = New System.Drawing.Size(618, 47)
        Me.grpModell.TabIndex = 151
        Me.grpModell.TabStop = False
        Me.grpModell.Text = "Modellhieb"
        '
        'txtModell
        '
        Me.txtModell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModell.Location = New System.Drawing.Point(206, 16)
        Me.txtModell.Name = "txtModell"
        Me.txtModell.Size = New System.Drawing.Size(406, 20)
        Me.txtModell.TabIndex = 48
        '
        'lblModell
        '
        Me.lblModell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModell.Location = New System.Drawing.Point(115, 15)
        Me.lblModell.Name = "lblModell"
        Me.lblModell.Size = New System.Drawing.Size(108, 20)
        Me.lblModell.TabIndex = 47
        Me.lblModell.Text = "Kennung  :"
        Me.lblModell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbModell
        '
        Me.cbModell.AutoSize = True
        Me.cbModell.Location = New System.Drawing.Point(8, 18)
        Me.cbModell.Name = "cbModell"
        Me.cbModell.Size = New System.Drawing.Size(77, 17)
        Me.cbModell.TabIndex = 0
        Me.cbModell.Text = "Modellhieb"
        Me.cbModell.UseVisualStyleBackColor = True
        '
        'grpsort
        '
        Me.grpsort.Controls.Add(Me.ugrEnergie)
        Me.grpsort.Controls.Add(Me.cbEnergie)
        Me.grpsort.Controls.Add(Me.lblEnergie)
        Me.grpsort.Controls.Add(Me.ucbDefOpt)
        Me.grpsort.Controls.Add(Me.lblOpt)
        Me.grpsort.Controls.Add(Me.ucbDefSort)
        Me.grpsort.Controls.Add(Me.lblSort)
        Me.grpsort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpsort.ForeColor = System.Drawing.SystemColors.Desktop
        Me.grpsort.Location = New System.Drawing.Point(344, 266)
        Me.grpsort.Name = "grpsort"
        Me.grpsort.Size = New System.Drawing.Size(618, 164)
        Me.grpsort.TabIndex = 147
        Me.grpsort.TabStop = False
        Me.grpsort.Text = "Sortierungsangaben zum Hieb"
        '
        'ugrEnergie
        '
        Me.ugrEnergie.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Appearance101.BackColor = System.Drawing.SystemColors.Control
        Me.ugrEnergie.DisplayLayout.Appearance = Appearance101
        UltraGridBand2.ColHeaderLines = 2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.Caption = "Baumarten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gruppe"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(64, 0)
        UltraGridColumn2.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        Appearance102.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance102
        Appearance103.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance103
        UltraGridColumn3.Header.Caption = "Derbholz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nutz %"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaskInput = ""
        UltraGridColumn3.NullText = "0"
        UltraGridColumn3.PromptChar = " "c
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(65, 0)
        Appearance104.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance104
        Appearance105.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance105
        UltraGridColumn4.Header.Caption = "Reisig" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nutz %"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.MaskInput = ""
        UltraGridColumn4.NullText = "0"
        UltraGridColumn4.PromptChar = " "c
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(60, 0)
        Appearance106.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance106
        UltraGridColumn5.Header.Caption = "Ø max" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cmmR"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.MaskInput = ""
        UltraGridColumn5.PromptChar = " "c
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(77, 0)
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ugrEnergie.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Appearance107.FontData.BoldAsString = "True"
        Appearance107.TextHAlignAsString = "Left"
        Me.ugrEnergie.DisplayLayout.CaptionAppearance = Appearance107
        Me.ugrEnergie.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance108.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrEnergie.DisplayLayout.Override.ActiveCellAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance109.BorderColor = System.Drawing.Color.Gray
        Appearance109.ForeColor = System.Drawing.Color.Blue
        Appearance109.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrEnergie.DisplayLayout.Override.ActiveRowAppearance = Appearance109
        Me.ugrEnergie.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrEnergie.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrEnergie.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrEnergie.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance110.BackColor = System.Drawing.Color.Transparent
        Me.ugrEnergie.DisplayLayout.Override.CardAreaAppearance = Appearance110
        Appearance111.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrEnergie.DisplayLayout.Override.CellAppearance = Appearance111
        Appearance112.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrEnergie.DisplayLayout.Override.DataErrorRowAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrEnergie.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance113
        Appearance114.BorderColor = System.Drawing.Color.Silver
        Me.ugrEnergie.DisplayLayout.Override.RowAppearance = Appearance114
        Me.ugrEnergie.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrEnergie.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance115.BackColor = System.Drawing.SystemColors.Info
        Appearance115.ForeColor = System.Drawing.Color.Black
        Me.ugrEnergie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance115
        Me.ugrEnergie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance116.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout2.Appearance = Appearance116
        UltraGridColumn6.DefaultCellValue = "0"
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.MaskInput = ""
        UltraGridColumn6.Width = 63
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.Width = 339
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn6, UltraGridColumn7})
        UltraGridLayout2.BandsSerializer.Add(UltraGridBand10)
        UltraGridLayout2.Key = "test"
        Appearance117.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance117.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout2.Override.ActiveRowAppearance = Appearance117
        UltraGridLayout2.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout2.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout2.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout2.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance118.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout2.Override.CardAreaAppearance = Appearance118
        Appearance119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout2.Override.DataErrorRowAppearance = Appearance119
        Appearance120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout2.Override.DataErrorRowSelectorAppearance = Appearance120
        Appearance121.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout2.Override.RowAppearance = Appearance121
        Appearance122.BackColor = System.Drawing.SystemColors.Highlight
        Appearance122.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout2.Override.SelectedCellAppearance = Appearance122
        Appearance123.BackColor = System.Drawing.SystemColors.Info
        Appearance123.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout2.Override.SelectedRowAppearance = Appearance123
        UltraGridLayout2.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout2.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance124.BackColor = System.Drawing.SystemColors.Info
        Appearance124.ForeColor = System.Drawing.Color.Black
        UltraGridLayout2.Override.TemplateAddRowAppearance = Appearance124
        Me.ugrEnergie.Layouts.Add(UltraGridLayout2)
        Me.ugrEnergie.Location = New System.Drawing.Point(292, 19)
        Me.ugrEnergie.Name = "ugrEnergie"
        Me.ugrEnergie.Size = New System.Drawing.Size(300, 136)
        Me.ugrEnergie.TabIndex = 106
        Me.ugrEnergie.Text = "Energieholz :"
        Me.ugrEnergie.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbEnergie
        '
        Me.cbEnergie.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbEnergie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbEnergie.Location = New System.Drawing.Point(84, 105)
        Me.cbEnergie.Name = "cbEnergie"
        Me.cbEnergie.Size = New System.Drawing.Size(16, 16)
        Me.cbEnergie.TabIndex = 92
        '
        'lblEnergie
        '
        Me.lblEnergie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnergie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnergie.Location = New System.Drawing.Point(8, 105)
        Me.lblEnergie.Name = "lblEnergie"
        Me.lblEnergie.Size = New System.Drawing.Size(72, 16)
        Me.lblEnergie.TabIndex = 93
        Me.lblEnergie.Text = "Energieholz :"
        Me.lblEnergie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbDefOpt
        '
        Appearance125.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbDefOpt.Appearance = Appearance125
        Me.ucbDefOpt.CheckedListSettings.CheckStateMember = ""
        Appearance126.BackColor = System.Drawing.SystemColors.Window
        Appearance126.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbDefOpt.DisplayLayout.Appearance = Appearance126
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.Width = 65
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 3
        UltraGridColumn15.Header.VisiblePosition = 4
        UltraGridColumn16.Header.VisiblePosition = 5
        UltraGridColumn17.Header.VisiblePosition = 6
        UltraGridColumn18.Header.VisiblePosition = 7
        UltraGridBand11.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18})
        Me.ucbDefOpt.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.ucbDefOpt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbDefOpt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance127.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance127.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance127.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbDefOpt.DisplayLayout.GroupByBox.Appearance = Appearance127
        Appearance128.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbDefOpt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance128
        Me.ucbDefOpt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance129.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance129.BackColor2 = System.Drawing.SystemColors.Control
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance129.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbDefOpt.DisplayLayout.GroupByBox.PromptAppearance = Appearance129
        Me.ucbDefOpt.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbDefOpt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Appearance130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbDefOpt.DisplayLayout.Override.ActiveCellAppearance = Appearance130
        Appearance131.BackColor = System.Drawing.SystemColors.Highlight
        Appearance131.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbDefOpt.DisplayLayout.Override.ActiveRowAppearance = Appearance131
        Me.ucbDefOpt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbDefOpt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance132.BackColor = System.Drawing.SystemColors.Window
        Me.ucbDefOpt.DisplayLayout.Override.CardAreaAppearance = Appearance132
        Appearance133.BorderColor = System.Drawing.Color.Silver
        Appearance133.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbDefOpt.DisplayLayout.Override.CellAppearance = Appearance133
        Me.ucbDefOpt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        Me.ucbDefOpt.DisplayLayout.Override.CellPadding = 0
        Appearance134.BackColor = System.Drawing.SystemColors.Control
        Appearance134.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance134.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance134.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbDefOpt.DisplayLayout.Override.GroupByRowAppearance = Appearance134
        Appearance135.TextHAlignAsString = "Left"
        Me.ucbDefOpt.DisplayLayout.Override.HeaderAppearance = Appearance135
        Me.ucbDefOpt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbDefOpt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance136.BackColor = System.Drawing.SystemColors.Window
        Appearance136.BorderColor = System.Drawing.Color.Silver
        Me.ucbDefOpt.DisplayLayout.Override.RowAppearance = Appearance136
        Me.ucbDefOpt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance137.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbDefOpt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance137
        Me.ucbDefOpt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbDefOpt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbDefOpt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbDefOpt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbDefOpt.Location = New System.Drawing.Point(84, 47)
        Me.ucbDefOpt.Name = "ucbDefOpt"
        Me.ucbDefOpt.Size = New System.Drawing.Size(174, 23)
        Me.ucbDefOpt.SyncWithCurrencyManager = True
        Me.ucbDefOpt.TabIndex = 6
        '
        'lblOpt
        '
        Me.lblOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOpt.Location = New System.Drawing.Point(6, 48)
        Me.lblOpt.Name = "lblOpt"
        Me.lblOpt.Size = New System.Drawing.Size(72, 22)
        Me.lblOpt.TabIndex = 84
        Me.lblOpt.Text = "Optimierung :"
        Me.lblOpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbDefSort
        '
        Appearance138.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbDefSort.Appearance = Appearance138
        Me.ucbDefSort.CheckedListSettings.CheckStateMember = ""
        Appearance139.BackColor = System.Drawing.SystemColors.Window
        Appearance139.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbDefSort.DisplayLayout.Appearance = Appearance139
        Me.ucbDefSort.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbDefSort.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance140.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance140.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance140.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbDefSort.DisplayLayout.GroupByBox.Appearance = Appearance140
        Appearance141.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbDefSort.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance141
        Me.ucbDefSort.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance142.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance142.BackColor2 = System.Drawing.SystemColors.Control
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance142.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbDefSort.DisplayLayout.GroupByBox.PromptAppearance = Appearance142
        Me.ucbDefSort.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbDefSort.DisplayLayout.MaxRowScrollRegions = 1
        Appearance143.BackColor = System.Drawing.SystemColors.Window
        Appearance143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbDefSort.DisplayLayout.Override.ActiveCellAppearance = Appearance143
        Appearance144.BackColor = System.Drawing.SystemColors.Highlight
        Appearance144.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbDefSort.DisplayLayout.Override.ActiveRowAppearance = Appearance144
        Me.ucbDefSort.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbDefSort.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance145.BackColor = System.Drawing.SystemColors.Window
        Me.ucbDefSort.DisplayLayout.Override.CardAreaAppearance = Appearance145
        Appearance146.BorderColor = System.Drawing.Color.Silver
        Appearance146.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbDefSort.DisplayLayout.Override.CellAppearance = Appearance146
        Me.ucbDefSort.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        Me.ucbDefSort.DisplayLayout.Override.CellPadding = 0
        Appearance147.BackColor = System.Drawing.SystemColors.Control
        Appearance147.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance147.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance147.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance147.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbDefSort.DisplayLayout.Override.GroupByRowAppearance = Appearance147
        Appearance148.TextHAlignAsString = "Left"
        Me.ucbDefSort.DisplayLayout.Override.HeaderAppearance = Appearance148
        Me.ucbDefSort.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbDefSort.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance149.BackColor = System.Drawing.SystemColors.Window
        Appearance149.BorderColor = System.Drawing.Color.Silver
        Me.ucbDefSort.DisplayLayout.Override.RowAppearance = Appearance149
        Me.ucbDefSort.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance150.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbDefSort.DisplayLayout.Override.TemplateAddRowAppearance = Appearance150
        Me.ucbDefSort.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbDefSort.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbDefSort.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

End Class
