Partial Class formstamm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand33 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6EinheitStueck", -1)
        Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHStueck")
        Dim UltraGridColumn190 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand34 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifStueck", -1)
        Dim UltraGridColumn192 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn193 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn194 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TarifName")
        Dim UltraGridColumn195 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitBezugID")
        Dim UltraGridColumn196 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugEinheit")
        Dim UltraGridColumn197 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitStueckID")
        Dim UltraGridColumn198 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StEinheit")
        Dim UltraGridColumn199 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt")
        Dim UltraGridColumn200 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt_pz")
        Dim UltraGridColumn201 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim UltraGridColumn202 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn203 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand35 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Maschine", -1)
        Dim UltraGridColumn204 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
        Dim UltraGridColumn205 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn206 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
        Dim UltraGridColumn207 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
        Dim UltraGridColumn208 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim UltraGridColumn209 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim UltraGridColumn210 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim UltraGridColumn211 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
        Dim UltraGridColumn212 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim UltraGridColumn213 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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

        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.ucbStLK.DisplayLayout.Override.RowAppearance = Appearance47
        Me.ucbStLK.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbStLK.DisplayLayout.Override.SummaryDisplayArea = CType(0, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStLK.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.ucbStLK.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbStLK.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbStLK.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbStLK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbStLK.Location = New System.Drawing.Point(131, 35)
        Me.ucbStLK.Name = "ucbStLK"
        Me.ucbStLK.Size = New System.Drawing.Size(64, 23)
        Me.ucbStLK.SyncWithCurrencyManager = True
        Me.ucbStLK.TabIndex = 114
        '
        'lblStLK
        '
        Me.lblStLK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStLK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStLK.Location = New System.Drawing.Point(9, 35)
        Me.lblStLK.Name = "lblStLK"
        Me.lblStLK.Size = New System.Drawing.Size(122, 21)
        Me.lblStLK.TabIndex = 113
        Me.lblStLK.Text = "LohnKosten [EUR/EH] :"
        Me.lblStLK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbStEh
        '
        Appearance49.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStEh.Appearance = Appearance49
        Me.ucbStEh.CheckedListSettings.CheckStateMember = ""
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStEh.DisplayLayout.Appearance = Appearance50
        UltraGridColumn189.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn189.Header.VisiblePosition = 0
        UltraGridColumn189.Width = 76
        UltraGridColumn190.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn190.Header.VisiblePosition = 1
        UltraGridColumn190.Width = 199
        UltraGridColumn191.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn191.Header.VisiblePosition = 2
        UltraGridColumn191.Width = 72
        UltraGridBand33.Columns.AddRange(New Object() {UltraGridColumn189, UltraGridColumn190, UltraGridColumn191})
        Me.ucbStEh.DisplayLayout.BandsSerializer.Add(UltraGridBand33)
        Me.ucbStEh.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStEh.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStEh.DisplayLayout.GroupByBox.Appearance = Appearance51
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStEh.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance52
        Me.ucbStEh.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance53.BackColor2 = System.Drawing.SystemColors.Control
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStEh.DisplayLayout.GroupByBox.PromptAppearance = Appearance53
        Me.ucbStEh.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStEh.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStEh.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Highlight
        Appearance55.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStEh.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.ucbStEh.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStEh.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStEh.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStEh.DisplayLayout.Override.CellAppearance = Appearance57
        Me.ucbStEh.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStEh.DisplayLayout.Override.CellPadding = 0
        Appearance58.BackColor = System.Drawing.SystemColors.Control
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStEh.DisplayLayout.Override.GroupByRowAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Left"
        Me.ucbStEh.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.ucbStEh.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStEh.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.ucbStEh.DisplayLayout.Override.RowAppearance = Appearance60
        Me.ucbStEh.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStEh.DisplayLayout.Override.TemplateAddRowAppearance = Appearance61
        Me.ucbStEh.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbStEh.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbStEh.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbStEh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbStEh.Location = New System.Drawing.Point(132, 12)
        Me.ucbStEh.Name = "ucbStEh"
        Me.ucbStEh.Size = New System.Drawing.Size(170, 23)
        Me.ucbStEh.SyncWithCurrencyManager = True
        Me.ucbStEh.TabIndex = 104
        '
        'nudStZuAbschl
        '
        Me.nudStZuAbschl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStZuAbschl.Location = New System.Drawing.Point(131, 79)
        Me.nudStZuAbschl.Name = "nudStZuAbschl"
        Me.nudStZuAbschl.Size = New System.Drawing.Size(51, 20)
        Me.nudStZuAbschl.TabIndex = 103
        Me.nudStZuAbschl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStEH
        '
        Me.lblStEH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStEH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStEH.Location = New System.Drawing.Point(9, 14)
        Me.lblStEH.Name = "lblStEH"
        Me.lblStEH.Size = New System.Drawing.Size(111, 21)
        Me.lblStEH.TabIndex = 98
        Me.lblStEH.Text = "Einheit :"
        Me.lblStEH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStZuAbschl
        '
        Me.lblStZuAbschl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStZuAbschl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStZuAbschl.Location = New System.Drawing.Point(9, 77)
        Me.lblStZuAbschl.Name = "lblStZuAbschl"
        Me.lblStZuAbschl.Size = New System.Drawing.Size(96, 21)
        Me.lblStZuAbschl.TabIndex = 96
        Me.lblStZuAbschl.Text = "Zu-/Abschlag [%] :"
        Me.lblStZuAbschl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStBezText
        '
        Me.lblStBezText.BackColor = System.Drawing.Color.White
        Me.lblStBezText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStBezText.Enabled = False
        Me.lblStBezText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStBezText.ForeColor = System.Drawing.Color.Black
        Me.lblStBezText.Location = New System.Drawing.Point(390, 35)
        Me.lblStBezText.Name = "lblStBezText"
        Me.lblStBezText.Size = New System.Drawing.Size(102, 21)
        Me.lblStBezText.TabIndex = 115
        Me.lblStBezText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbStTarif
        '
        Appearance62.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStTarif.Appearance = Appearance62
        Me.ucbStTarif.CheckedListSettings.CheckStateMember = ""
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStTarif.DisplayLayout.Appearance = Appearance63
        UltraGridColumn192.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn192.Header.VisiblePosition = 0
        UltraGridColumn192.Width = 67
        UltraGridColumn193.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn193.Header.VisiblePosition = 1
        UltraGridColumn193.Width = 60
        UltraGridColumn194.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn194.Header.VisiblePosition = 2
        UltraGridColumn194.Width = 222
        UltraGridColumn195.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn195.Header.VisiblePosition = 3
        UltraGridColumn195.Hidden = True
        UltraGridColumn196.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn196.Header.VisiblePosition = 4
        UltraGridColumn196.Width = 105
        UltraGridColumn197.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn197.Header.VisiblePosition = 6
        UltraGridColumn197.Hidden = True
        UltraGridColumn197.Width = 100
        UltraGridColumn198.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn198.Header.VisiblePosition = 8
        UltraGridColumn198.Width = 137
        UltraGridColumn199.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn199.Header.VisiblePosition = 7
        UltraGridColumn199.Width = 50
        UltraGridColumn200.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn200.Header.VisiblePosition = 5
        UltraGridColumn200.Width = 64
        UltraGridColumn201.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn201.Header.VisiblePosition = 10
        UltraGridColumn201.Width = 187
        UltraGridColumn202.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn202.Header.VisiblePosition = 9
        UltraGridColumn202.Hidden = True
        UltraGridColumn203.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn203.Header.VisiblePosition = 11
        UltraGridBand34.Columns.AddRange(New Object() {UltraGridColumn192, UltraGridColumn193, UltraGridColumn194, UltraGridColumn195, UltraGridColumn196, UltraGridColumn197, UltraGridColumn198, UltraGridColumn199, UltraGridColumn200, UltraGridColumn201, UltraGridColumn202, UltraGridColumn203})
        Me.ucbStTarif.DisplayLayout.BandsSerializer.Add(UltraGridBand34)
        Me.ucbStTarif.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStTarif.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStTarif.DisplayLayout.GroupByBox.Appearance = Appearance64
        Appearance65.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStTarif.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance65
        Me.ucbStTarif.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance66.BackColor2 = System.Drawing.SystemColors.Control
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStTarif.DisplayLayout.GroupByBox.PromptAppearance = Appearance66
        Me.ucbStTarif.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStTarif.DisplayLayout.MaxRowScrollRegions = 1
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStTarif.DisplayLayout.Override.ActiveCellAppearance = Appearance67
        Appearance68.BackColor = System.Drawing.SystemColors.Highlight
        Appearance68.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStTarif.DisplayLayout.Override.ActiveRowAppearance = Appearance68
        Me.ucbStTarif.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStTarif.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStTarif.DisplayLayout.Override.CardAreaAppearance = Appearance69
        Appearance70.BorderColor = System.Drawing.Color.Silver
        Appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStTarif.DisplayLayout.Override.CellAppearance = Appearance70
        Me.ucbStTarif.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStTarif.DisplayLayout.Override.CellPadding = 0
        Appearance71.BackColor = System.Drawing.SystemColors.Control
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance71.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStTarif.DisplayLayout.Override.GroupByRowAppearance = Appearance71
        Appearance72.TextHAlignAsString = "Left"
        Me.ucbStTarif.DisplayLayout.Override.HeaderAppearance = Appearance72
        Me.ucbStTarif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStTarif.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.ucbStTarif.DisplayLayout.Override.RowAppearance = Appearance73
        Me.ucbStTarif.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance74.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStTarif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance74
        Me.ucbStTarif.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbStTarif.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbStTarif.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbStTarif.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbStTarif.Location = New System.Drawing.Point(137, 34)
        Me.ucbStTarif.Name = "ucbStTarif"
        Me.ucbStTarif.Size = New System.Drawing.Size(170, 23)
        Me.ucbStTarif.SyncWithCurrencyManager = True
        Me.ucbStTarif.TabIndex = 114
        '
        'lblStTarif
        '
        Me.lblStTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStTarif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStTarif.Location = New System.Drawing.Point(14, 35)
        Me.lblStTarif.Name = "lblStTarif"
        Me.lblStTarif.Size = New System.Drawing.Size(117, 21)
        Me.lblStTarif.TabIndex = 113
        Me.lblStTarif.Text = "Tarif :"
        Me.lblStTarif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStBez
        '
        Me.lblStBez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStBez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStBez.Location = New System.Drawing.Point(329, 35)
        Me.lblStBez.Name = "lblStBez"
        Me.lblStBez.Size = New System.Drawing.Size(45, 21)
        Me.lblStBez.TabIndex = 105
        Me.lblStBez.Text = "Bezug :"
        Me.lblStBez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbStMasch
        '
        Appearance75.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStMasch.Appearance = Appearance75
        Me.ucbStMasch.CheckedListSettings.CheckStateMember = ""
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStMasch.DisplayLayout.Appearance = Appearance76
        UltraGridColumn204.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn204.Header.VisiblePosition = 0
        UltraGridColumn204.Width = 60
        UltraGridColumn205.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn205.Header.VisiblePosition = 1
        UltraGridColumn205.Width = 50
        UltraGridColumn206.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn206.Header.VisiblePosition = 2
        UltraGridColumn206.Width = 203
        UltraGridColumn207.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn207.Header.VisiblePosition = 3
        UltraGridColumn207.Width = 55
        UltraGridColumn208.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn208.Header.VisiblePosition = 4
        UltraGridColumn208.Width = 117
        UltraGridColumn209.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn209.Header.VisiblePosition = 5
        UltraGridColumn209.Width = 63
        UltraGridColumn210.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn210.Header.VisiblePosition = 6
        UltraGridColumn210.Width = 66
        UltraGridColumn211.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn211.Header.VisiblePosition = 7
        UltraGridColumn211.Width = 43
        UltraGridColumn212.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn212.Header.VisiblePosition = 8
        UltraGridColumn212.Width = 85
        UltraGridColumn213.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn213.Header.VisiblePosition = 9
        UltraGridBand35.Columns.AddRange(New Object() {UltraGridColumn204, UltraGridColumn205, UltraGridColumn206, UltraGridColumn207, UltraGridColumn208, UltraGridColumn209, UltraGridColumn210, UltraGridColumn211, UltraGridColumn212, UltraGridColumn213})
        Me.ucbStMasch.DisplayLayout.BandsSerializer.Add(UltraGridBand35)
        Me.ucbStMasch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStMasch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStMasch.DisplayLayout.GroupByBox.Appearance = Appearance77
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStMasch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance78
        Me.ucbStMasch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance79.BackColor2 = System.Drawing.SystemColors.Control
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStMasch.DisplayLayout.GroupByBox.PromptAppearance = Appearance79
        Me.ucbStMasch.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStMasch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStMasch.DisplayLayout.Override.ActiveCellAppearance = Appearance80
        Appearance81.BackColor = System.Drawing.SystemColors.Highlight
        Appearance81.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStMasch.DisplayLayout.Override.ActiveRowAppearance = Appearance81
        Me.ucbStMasch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStMasch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStMasch.DisplayLayout.Override.CardAreaAppearance = Appearance82
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Appearance83.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStMasch.DisplayLayout.Override.CellAppearance = Appearance83
        Me.ucbStMasch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStMasch.DisplayLayout.Override.CellPadding = 0
        Appearance84.BackColor = System.Drawing.SystemColors.Control
        Appearance84.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance84.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance84.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStMasch.DisplayLayout.Override.GroupByRowAppearance = Appearance84
        Appearance85.TextHAlignAsString = "Left"
        Me.ucbStMasch.DisplayLayout.Override.HeaderAppearance = Appearance85
        Me.ucbStMasch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStMasch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Me.ucbStMasch.DisplayLayout.Override.RowAppearance = Appearance86
        Me.ucbStMasch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance87.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStMasch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance87
        Me.ucbStMasch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbStMasch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbStMasch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbStMasch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbStMasch.Location = New System.Drawing.Point(137, 14)
        Me.ucbStMasch.Name = "ucbStMasch"
        Me.ucbStMasch.Size = New System.Drawing.Size(170, 23)
        Me.ucbStMasch.SyncWithCurrencyManager = True
        Me.ucbStMasch.TabIndex = 104
        '
        'lblStMasch
        '
        Me.lblStMasch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStMasch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStMasch.Location = New System.Drawing.Point(15, 14)
        Me.lblStMasch.Name = "lblStMasch"
        Me.lblStMasch.Size = New System.Drawing.Size(117, 21)
        Me.lblStMasch.TabIndex = 98
        Me.lblStMasch.Text = "Maschine :"
        Me.lblStMasch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ugrTA
        '
        Me.ugrTA.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTA.DisplayLayout.Appearance = Appearance88
    End Sub

End Class
