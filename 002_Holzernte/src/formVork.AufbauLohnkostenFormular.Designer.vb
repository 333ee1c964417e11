Partial Class formVork
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart30()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1Maschine_ As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Maschine", -1)
        Dim IDMasch As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
        Dim Datum As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim MaschName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
        Dim Mietsatz As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FaellenAufarbeiten As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim Ruecken As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim Entrinden As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim Regie As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
        Dim Unternehmer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim HerkunftID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1LohnStd_ As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1LohnStd", -1)
        Dim IDStdLohn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStdLohn")
        Dim StdLohn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StdLohn")
        Dim Bezeichnung As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLZ.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLZ.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ucbLZ.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbLZ.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLZ.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance19.TextHAlignAsString = "Left"
        Me.ucbLZ.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.ucbLZ.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLZ.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.ucbLZ.DisplayLayout.Override.RowAppearance = Appearance17
        Me.ucbLZ.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLZ.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.ucbLZ.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLZ.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLZ.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLZ.Location = New System.Drawing.Point(131, 34)
        Me.ucbLZ.Name = "ucbLZ"
        Me.ucbLZ.Size = New System.Drawing.Size(170, 23)
        Me.ucbLZ.SyncWithCurrencyManager = True
        Me.ucbLZ.TabIndex = 114
        '
        'lblLZ
        '
        Me.lblLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLZ.Location = New System.Drawing.Point(14, 35)
        Me.lblLZ.Name = "lblLZ"
        Me.lblLZ.Size = New System.Drawing.Size(117, 21)
        Me.lblLZ.TabIndex = 113
        Me.lblLZ.Text = "Leistungs-/Zeittabelle :"
        Me.lblLZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBez
        '
        Me.lblBez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBez.Location = New System.Drawing.Point(307, 35)
        Me.lblBez.Name = "lblBez"
        Me.lblBez.Size = New System.Drawing.Size(45, 21)
        Me.lblBez.TabIndex = 105
        Me.lblBez.Text = "Bezug :"
        Me.lblBez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbMasch
        '
        Appearance20.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbMasch.Appearance = Appearance20
        Me.ucbMasch.CheckedListSettings.CheckStateMember = ""
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbMasch.DisplayLayout.Appearance = Appearance21
        IDMasch.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDMasch.Header.VisiblePosition = 0
        IDMasch.Width = 62
        Datum.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Datum.Header.VisiblePosition = 8
        Datum.Width = 88
        MaschName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        MaschName.Header.VisiblePosition = 1
        MaschName.Width = 199
        Mietsatz.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance22.TextHAlignAsString = "Right"
        Mietsatz.CellAppearance = Appearance22
        Mietsatz.Header.VisiblePosition = 2
        Mietsatz.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        Mietsatz.Width = 64
        FaellenAufarbeiten.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        FaellenAufarbeiten.Header.VisiblePosition = 3
        FaellenAufarbeiten.Hidden = True
        FaellenAufarbeiten.Width = 118
        Ruecken.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Ruecken.Header.VisiblePosition = 4
        Ruecken.Hidden = True
        Ruecken.Width = 60
        Entrinden.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Entrinden.Header.VisiblePosition = 5
        Entrinden.Hidden = True
        Entrinden.Width = 63
        Regie.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Regie.Header.VisiblePosition = 6
        Regie.Hidden = True
        Regie.Width = 47
        Unternehmer.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Unternehmer.Header.VisiblePosition = 7
        Unternehmer.Hidden = True
        Unternehmer.Width = 90
        HerkunftID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        HerkunftID.Header.VisiblePosition = 9
        HerkunftID.Width = 72
        Def1Maschine_.Columns.AddRange(New Object() {IDMasch, Datum, MaschName, Mietsatz, FaellenAufarbeiten, Ruecken, Entrinden, Regie, Unternehmer, HerkunftID})
        Me.ucbMasch.DisplayLayout.BandsSerializer.Add(Def1Maschine_)
        Me.ucbMasch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbMasch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbMasch.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbMasch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.ucbMasch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BackColor2 = System.Drawing.SystemColors.Control
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbMasch.DisplayLayout.GroupByBox.PromptAppearance = Appearance25
        Me.ucbMasch.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbMasch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbMasch.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Highlight
        Appearance27.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbMasch.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.ucbMasch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbMasch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.ucbMasch.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbMasch.DisplayLayout.Override.CellAppearance = Appearance29
        Me.ucbMasch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbMasch.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbMasch.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.TextHAlignAsString = "Left"
        Me.ucbMasch.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.ucbMasch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbMasch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.ucbMasch.DisplayLayout.Override.RowAppearance = Appearance32
        Me.ucbMasch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbMasch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.ucbMasch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbMasch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbMasch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbMasch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbMasch.Location = New System.Drawing.Point(131, 13)
        Me.ucbMasch.Name = "ucbMasch"
        Me.ucbMasch.Size = New System.Drawing.Size(170, 23)
        Me.ucbMasch.SyncWithCurrencyManager = True
        Me.ucbMasch.TabIndex = 104
        '
        'grpLK
        '
        Me.grpLK.Controls.Add(Me.ucbLohn)
        Me.grpLK.Controls.Add(Me.nudLNKPZ)
        Me.grpLK.Controls.Add(Me.lblDef1Lohn)
        Me.grpLK.Controls.Add(Me.lblLNKpz)
        Me.grpLK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLK.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpLK.Location = New System.Drawing.Point(11, 155)
        Me.grpLK.Name = "grpLK"
        Me.grpLK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpLK.Size = New System.Drawing.Size(216, 62)
        Me.grpLK.TabIndex = 73
        Me.grpLK.TabStop = False
        Me.grpLK.Text = "Lohnkosten"
        '
        'ucbLohn
        '
        Appearance34.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLohn.Appearance = Appearance34
        Me.ucbLohn.CheckedListSettings.CheckStateMember = ""
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLohn.DisplayLayout.Appearance = Appearance35
        IDStdLohn.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDStdLohn.Header.VisiblePosition = 0
        IDStdLohn.Width = 75
        StdLohn.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        StdLohn.Header.VisiblePosition = 1
        StdLohn.Width = 74
        Bezeichnung.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Bezeichnung.Header.VisiblePosition = 2
        Bezeichnung.Width = 179
        Def1LohnStd_.Columns.AddRange(New Object() {IDStdLohn, StdLohn, Bezeichnung})
        Me.ucbLohn.DisplayLayout.BandsSerializer.Add(Def1LohnStd_)
        Me.ucbLohn.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLohn.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohn.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohn.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.ucbLohn.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance38.BackColor2 = System.Drawing.SystemColors.Control
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohn.DisplayLayout.GroupByBox.PromptAppearance = Appearance38
        Me.ucbLohn.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLohn.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLohn.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLohn.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.ucbLohn.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLohn.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLohn.DisplayLayout.Override.CardAreaAppearance = Appearance41
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLohn.DisplayLayout.Override.CellAppearance = Appearance42
        Me.ucbLohn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbLohn.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohn.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance44.TextHAlignAsString = "Left"
        Me.ucbLohn.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.ucbLohn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLohn.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.ucbLohn.DisplayLayout.Override.RowAppearance = Appearance45
        Me.ucbLohn.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLohn.DisplayLayout.Override.TemplateAddRowAppearance = Appearance46
        Me.ucbLohn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLohn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLohn.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLohn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLohn.Location = New System.Drawing.Point(141, 12)
        Me.ucbLohn.Name = "ucbLohn"
        Me.ucbLohn.Size = New System.Drawing.Size(64, 23)
        Me.ucbLohn.SyncWithCurrencyManager = True
        Me.ucbLohn.TabIndex = 104
        '
        'nudLNKPZ
        '
        Me.nudLNKPZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLNKPZ.Location = New System.Drawing.Point(141, 38)
        Me.nudLNKPZ.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudLNKPZ.Name = "nudLNKPZ"
        Me.nudLNKPZ.Size = New System.Drawing.Size(64, 20)
        Me.nudLNKPZ.TabIndex = 103
        Me.nudLNKPZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDef1Lohn
        '
        Me.lblDef1Lohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDef1Lohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDef1Lohn.Location = New System.Drawing.Point(8, 16)
        Me.lblDef1Lohn.Name = "lblDef1Lohn"
        Me.lblDef1Lohn.Size = New System.Drawing.Size(117, 21)
        Me.lblDef1Lohn.TabIndex = 98
        Me.lblDef1Lohn.Text = "Lohn [EUR/h] :"
        Me.lblDef1Lohn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLNKpz
        '
        Me.lblLNKpz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLNKpz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLNKpz.Location = New System.Drawing.Point(8, 36)
        Me.lblLNKpz.Name = "lblLNKpz"
        Me.lblLNKpz.Size = New System.Drawing.Size(132, 21)
        Me.lblLNKpz.TabIndex = 96
        Me.lblLNKpz.Text = "Lohnnebenkosten [%]  :"
        Me.lblLNKpz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudFaktMas
        '
        Me.nudFaktMas.DecimalPlaces = 1
        Me.nudFaktMas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFaktMas.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFaktMas.Location = New System.Drawing.Point(409, 16)
        Me.nudFaktMas.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudFaktMas.Name = "nudFaktMas"
        Me.nudFaktMas.Size = New System.Drawing.Size(51, 20)
        Me.nudFaktMas.TabIndex = 103
        Me.nudFaktMas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFaktMas.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblMasch
        '
        Me.lblMasch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMasch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMasch.Location = New System.Drawing.Point(15, 14)
        Me.lblMasch.Name = "lblMasch"
        Me.lblMasch.Size = New System.Drawing.Size(117, 21)
        Me.lblMasch.TabIndex = 98
        Me.lblMasch.Text = "Maschine :"
        Me.lblMasch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFaktMAS
        '
        Me.lblFaktMAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaktMAS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFaktMAS.Location = New System.Drawing.Point(307, 14)
        Me.lblFaktMAS.Name = "lblFaktMAS"
        Me.lblFaktMAS.Size = New System.Drawing.Size(96, 21)
        Me.lblFaktMAS.TabIndex = 96
        Me.lblFaktMAS.Text = "Faktor:FAS/MAS :"
        Me.lblFaktMAS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uddLohnform
        '
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.uddLohnform.DisplayLayout.Appearance = Appearance47
        Me.uddLohnform.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddLohnform.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddLohnform.Location = New System.Drawing.Point(297, -79)
        Me.uddLohnform.Name = "uddLohnform"
        Me.uddLohnform.Size = New System.Drawing.Size(224, 152)
        Me.uddLohnform.TabIndex = 185
        Me.uddLohnform.Visible = False
        '
        'btnPrinttbpgArbeit
        '
        Me.btnPrinttbpgArbeit.Image = CType(resources.GetObject("btnPrinttbpgArbeit.Image"), System.Drawing.Image)
        Me.btnPrinttbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgArbeit.Location = New System.Drawing.Point(890, 524)
        Me.btnPrinttbpgArbeit.Name = "btnPrinttbpgArbeit"
        Me.btnPrinttbpgArbeit.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgArbeit.TabIndex = 182
        Me.btnPrinttbpgArbeit.Text = "drucken"
        '
        'btnDeltbpgArbeit
        '
        Me.btnDeltbpgArbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeltbpgArbeit.Image = CType(resources.GetObject("btnDeltbpgArbeit.Image"), System.Drawing.Image)
        Me.btnDeltbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeltbpgArbeit.Location = New System.Drawing.Point(256, 524)
        Me.btnDeltbpgArbeit.Name = "btnDeltbpgArbeit"
        Me.btnDeltbpgArbeit.Size = New System.Drawing.Size(120, 24)
        Me.btnDeltbpgArbeit.TabIndex = 180
        Me.btnDeltbpgArbeit.Text = " &löschen Teilarbeit"
        Me.btnDeltbpgArbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExceltbpgArbeit
        '
        Me.btnExceltbpgArbeit.Image = CType(resources.GetObject("btnExceltbpgArbeit.Image"), System.Drawing.Image)
        Me.btnExceltbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgArbeit.Location = New System.Drawing.Point(792, 524)
        Me.btnExceltbpgArbeit.Name = "btnExceltbpgArbeit"
        Me.btnExceltbpgArbeit.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgArbeit.TabIndex = 181
        Me.btnExceltbpgArbeit.Text = "Excel Export"
        Me.btnExceltbpgArbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNewtbpgArbeit
        '
        Me.btnNewtbpgArbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewtbpgArbeit.Image = CType(resources.GetObject("btnNewtbpgArbeit.Image"), System.Drawing.Image)
        Me.btnNewtbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewtbpgArbeit.Location = New System.Drawing.Point(132, 524)
        Me.btnNewtbpgArbeit.Name = "btnNewtbpgArbeit"
        Me.btnNewtbpgArbeit.Size = New System.Drawing.Size(108, 24)
        Me.btnNewtbpgArbeit.TabIndex = 179
        Me.btnNewtbpgArbeit.Text = "&neue Teilarbeit"
        Me.btnNewtbpgArbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSavetbpgArbeit
        '
        Me.btnSavetbpgArbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavetbpgArbeit.Image = CType(resources.GetObject("btnSavetbpgArbeit.Image"), System.Drawing.Image)
        Me.btnSavetbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSavetbpgArbeit.Location = New System.Drawing.Point(16, 523)
        Me.btnSavetbpgArbeit.Name = "btnSavetbpgArbeit"
        Me.btnSavetbpgArbeit.Size = New System.Drawing.Size(100, 24)
        Me.btnSavetbpgArbeit.TabIndex = 178
        Me.btnSavetbpgArbeit.Text = "&speichern TA"
        Me.btnSavetbpgArbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBertbpgArbeit
        '
        Me.btnBertbpgArbeit.AccessibleDescription = ""
        Me.btnBertbpgArbeit.AccessibleName = ""
        Me.btnBertbpgArbeit.BackColor = System.Drawing.SystemColors.Control
        Me.btnBertbpgArbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBertbpgArbeit.Image = CType(resources.GetObject("btnBertbpgArbeit.Image"), System.Drawing.Image)
        Me.btnBertbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnBertbpgArbeit.Location = New System.Drawing.Point(463, 524)
        Me.btnBertbpgArbeit.Name = "btnBertbpgArbeit"
        Me.btnBertbpgArbeit.Size = New System.Drawing.Size(88, 24)
        Me.btnBertbpgArbeit.TabIndex = 194
        Me.btnBertbpgArbeit.Tag = ""
        Me.btnBertbpgArbeit.Text = "  &berechnen"
        Me.btnBertbpgArbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBertbpgArbeit.UseVisualStyleBackColor = True
        '
        'btnVolInfotbpgArbeit
        '
        Me.btnVolInfotbpgArbeit.BackColor = System.Drawing.SystemColors.Control
        Me.btnVolInfotbpgArbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolInfotbpgArbeit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnVolInfotbpgArbeit.Image = CType(resources.GetObject("btnVolInfotbpgArbeit.Image"), System.Drawing.Image)
        Me.btnVolInfotbpgArbeit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVolInfotbpgArbeit.Location = New System.Drawing.Point(659, 524)
        Me.btnVolInfotbpgArbeit.Name = "btnVolInfotbpgArbeit"
        Me.btnVolInfotbpgArbeit.Size = New System.Drawing.Size(127, 24)
        Me.btnVolInfotbpgArbeit.TabIndex = 195
        Me.btnVolInfotbpgArbeit.Text = "Info Stückvolumen"
        Me.btnVolInfotbpgArbeit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVolInfotbpgArbeit.UseVisualStyleBackColor = True
        '
        'btnBericht
        '
        Me.btnBericht.Image = CType(resources.GetObject("btnBericht.Image"), System.Drawing.Image)
        Me.btnBericht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBericht.Location = New System.Drawing.Point(567, 524)
        Me.btnBericht.Name = "btnBericht"
        Me.btnBericht.Size = New System.Drawing.Size(69, 24)
        Me.btnBericht.TabIndex = 207
        Me.btnBericht.Text = "Bericht"
        Me.btnBericht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBericht.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(227, 664)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(368, 24)
        Me.ProgressBar1.TabIndex = 138
        '
        'btntoggleVork
        '
        Me.btntoggleVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntoggleVork.Image = CType(resources.GetObject("btntoggleVork.Image"), System.Drawing.Image)
        Me.btntoggleVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntoggleVork.Location = New System.Drawing.Point(826, 665)
        Me.btntoggleVork.Name = "btntoggleVork"
        Me.btntoggleVork.Size = New System.Drawing.Size(160, 23)
        Me.btntoggleVork.TabIndex = 137
        Me.btntoggleVork.Text = "ein/ausblenden Fehlerliste  "
        Me.btntoggleVork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSelVorK
        '
        Me.btnSelVorK.AccessibleDescription = ""
        Me.btnSelVorK.AccessibleName = ""
        Me.btnSelVorK.BackColor = System.Drawing.Color.Transparent
        Me.btnSelVorK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelVorK.Image = CType(resources.GetObject("btnSelVorK.Image"), System.Drawing.Image)
        Me.btnSelVorK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelVorK.Location = New System.Drawing.Point(113, 664)
        Me.btnSelVorK.Name = "btnSelVorK"
        Me.btnSelVorK.Size = New System.Drawing.Size(104, 24)
        Me.btnSelVorK.TabIndex = 9
        Me.btnSelVorK.Tag = ""
        Me.btnSelVorK.Text = "  &neue Auswahl"
        Me.btnSelVorK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelVorK.UseVisualStyleBackColor = False
        '
        'btnZurVork
        '
        Me.btnZurVork.AccessibleDescription = ""
        Me.btnZurVork.AccessibleName = ""
        Me.btnZurVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurVork.Image = CType(resources.GetObject("btnZurVork.Image"), System.Drawing.Image)
        Me.btnZurVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnZurVork.Location = New System.Drawing.Point(12, 664)
        Me.btnZurVork.Name = "btnZurVork"
        Me.btnZurVork.Size = New System.Drawing.Size(88, 24)
        Me.btnZurVork.TabIndex = 8
        Me.btnZurVork.Tag = ""
        Me.btnZurVork.Text = "  &zurück"
        '
        'rtbError
        '
        Me.rtbError.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.rtbError.Location = New System.Drawing.Point(696, 80)
        Me.rtbError.Name = "rtbError"
        Me.rtbError.Size = New System.Drawing.Size(301, 522)
        Me.rtbError.TabIndex = 140
        Me.rtbError.Text = ""
        '
        'formVork
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1029, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.rtbError)
        Me.Controls.Add(Me.tbctrlVork)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btntoggleVork)
        Me.Controls.Add(Me.btnSelVorK)
        Me.Controls.Add(Me.btnZurVork)
        Me.Controls.Add(Me.pnlAdr)
        Me.Name = "formVork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Vorkalkulation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlAdr.ResumeLayout(False)
        Me.pnlAdr.PerformLayout()
        CType(Me.ucbHiebID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbHieb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbAdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbctrlVork.ResumeLayout(False)
        Me.tbpgvorInfo.ResumeLayout(False)
        Me.grpErh.ResumeLayout(False)
        Me.grpErh.PerformLayout()
        CType(Me.ucbFlaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbErh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVariante.ResumeLayout(False)
        Me.grpVariante.PerformLayout()
        CType(Me.uceVariante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpModell.ResumeLayout(False)
        Me.grpModell.PerformLayout()
        Me.grpsort.ResumeLayout(False)
        Me.grpsort.PerformLayout()
        CType(Me.ugrEnergie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbDefOpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbDefSort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFl.ResumeLayout(False)
        Me.grpFl.PerformLayout()
        CType(Me.ucbNutz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbDring, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHbsfl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgvorBHD.ResumeLayout(False)
        Me.grpModellCopy.ResumeLayout(False)
        Me.grpModellCopy.PerformLayout()
        CType(Me.ucbModell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpugr.ResumeLayout(False)
        CType(Me.ugrHoehe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrBHDVert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBA.ResumeLayout(False)
        Me.grpBA.PerformLayout()
        CType(Me.nudMHoehe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSchaftl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbMessh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpvorb.ResumeLayout(False)
        Me.grpvorb.PerformLayout()
        CType(Me.ucbeStufenbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeBHDbis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeBHDvon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbBHDRund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMess.ResumeLayout(False)
        Me.grpMess.PerformLayout()
        CType(Me.nudmBHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbBHDBer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbVertbreit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbEHSchaft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbSchaetz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbHoeheart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbHoehest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbFormigkeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSchaetz.ResumeLayout(False)
        Me.grpSchaetz.PerformLayout()
        CType(Me.nudAushieb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbEHAusH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbKoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHoehest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEHSchaft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddhoeheart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBHDrund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddVertBreit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEHAush, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddSchaetz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddFormigkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrBHDuH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgvorGut.ResumeLayout(False)
        Me.tbpgvorGut.PerformLayout()
        CType(Me.uneKollG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGuetelang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbGutBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutQual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAushaltung.ResumeLayout(False)
        Me.grpAushaltung.PerformLayout()
        CType(Me.ucbeKrBr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeStpr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeStLang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeTransl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbexlang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeKroneNz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeBHDb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeBHDv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGutGuete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGutIL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrGutIL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTeilkoll.ResumeLayout(False)
        Me.grpTeilkoll.PerformLayout()
        CType(Me.ucbGutLang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbePr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.uneBHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbGutBHDVor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut43, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


End Class
