Partial Class formVork
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart26()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand63 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifSeillinie", -1)
        Dim UltraGridColumn440 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn441 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tarif")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand64 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6MWST", -1)
        Dim UltraGridColumn442 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMWSt")
        Dim UltraGridColumn443 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MWST")
        Dim UltraGridColumn444 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand65 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifStueckWert", -1)
        Dim UltraGridColumn445 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn446 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugVon")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn447 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugBis")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn448 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LohnKosten")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn449 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sachkosten")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn450 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn451 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Forstamtname")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand66 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6EinheitStueck", -1)
        Dim UltraGridColumn452 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHStueck")
        Dim UltraGridColumn453 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn454 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblZuAbA.TabIndex = 42
        Me.lblZuAbA.Text = "Zu-/Abschlag A  [%] :"
        Me.lblZuAbA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpTarif
        '
        Me.grpTarif.AccessibleName = ""
        Me.grpTarif.Controls.Add(Me.ucbTarif)
        Me.grpTarif.Controls.Add(Me.nudEntf)
        Me.grpTarif.Controls.Add(Me.lblEntf)
        Me.grpTarif.Controls.Add(Me.nudSeilKorr)
        Me.grpTarif.Controls.Add(Me.lblSeilKorr)
        Me.grpTarif.Controls.Add(Me.lblTarif)
        Me.grpTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTarif.ForeColor = System.Drawing.Color.Transparent
        Me.grpTarif.Location = New System.Drawing.Point(3, 11)
        Me.grpTarif.Margin = New System.Windows.Forms.Padding(0)
        Me.grpTarif.Name = "grpTarif"
        Me.grpTarif.Padding = New System.Windows.Forms.Padding(0)
        Me.grpTarif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpTarif.Size = New System.Drawing.Size(637, 40)
        Me.grpTarif.TabIndex = 154
        Me.grpTarif.TabStop = False
        '
        'ucbTarif
        '
        Appearance1.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbTarif.Appearance = Appearance1
        Me.ucbTarif.CheckedListSettings.CheckStateMember = ""
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbTarif.DisplayLayout.Appearance = Appearance2
        UltraGridColumn440.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn440.Header.VisiblePosition = 0
        UltraGridColumn440.Width = 48
        UltraGridColumn441.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn441.Header.VisiblePosition = 1
        UltraGridColumn441.Width = 303
        UltraGridBand63.Columns.AddRange(New Object() {UltraGridColumn440, UltraGridColumn441})
        Me.ucbTarif.DisplayLayout.BandsSerializer.Add(UltraGridBand63)
        Me.ucbTarif.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbTarif.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTarif.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTarif.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.ucbTarif.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTarif.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.ucbTarif.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbTarif.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbTarif.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbTarif.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.ucbTarif.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbTarif.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.ucbTarif.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbTarif.DisplayLayout.Override.CellAppearance = Appearance9
        Me.ucbTarif.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbTarif.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTarif.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.ucbTarif.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.ucbTarif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbTarif.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ucbTarif.DisplayLayout.Override.RowAppearance = Appearance12
        Me.ucbTarif.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbTarif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.ucbTarif.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbTarif.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbTarif.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbTarif.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbTarif.Location = New System.Drawing.Point(48, 8)
        Me.ucbTarif.Name = "ucbTarif"
        Me.ucbTarif.Size = New System.Drawing.Size(236, 23)
        Me.ucbTarif.SyncWithCurrencyManager = True
        Me.ucbTarif.TabIndex = 158
        '
        'nudEntf
        '
        Me.nudEntf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudEntf.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudEntf.Location = New System.Drawing.Point(567, 8)
        Me.nudEntf.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudEntf.Name = "nudEntf"
        Me.nudEntf.Size = New System.Drawing.Size(64, 20)
        Me.nudEntf.TabIndex = 157
        Me.nudEntf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEntf
        '
        Me.lblEntf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntf.Location = New System.Drawing.Point(482, 9)
        Me.lblEntf.Name = "lblEntf"
        Me.lblEntf.Size = New System.Drawing.Size(86, 21)
        Me.lblEntf.TabIndex = 156
        Me.lblEntf.Text = "Entfernung [m] :"
        Me.lblEntf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudSeilKorr
        '
        Me.nudSeilKorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSeilKorr.Location = New System.Drawing.Point(415, 9)
        Me.nudSeilKorr.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudSeilKorr.Name = "nudSeilKorr"
        Me.nudSeilKorr.Size = New System.Drawing.Size(40, 20)
        Me.nudSeilKorr.TabIndex = 155
        Me.nudSeilKorr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSeilKorr
        '
        Me.lblSeilKorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeilKorr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeilKorr.Location = New System.Drawing.Point(290, 9)
        Me.lblSeilKorr.Name = "lblSeilKorr"
        Me.lblSeilKorr.Size = New System.Drawing.Size(133, 21)
        Me.lblSeilKorr.TabIndex = 154
        Me.lblSeilKorr.Text = "Schlepper-Korr.-Faktor] :"
        Me.lblSeilKorr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTarif
        '
        Me.lblTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarif.Location = New System.Drawing.Point(12, 9)
        Me.lblTarif.Name = "lblTarif"
        Me.lblTarif.Size = New System.Drawing.Size(45, 21)
        Me.lblTarif.TabIndex = 153
        Me.lblTarif.Text = "Tarif:"
        Me.lblTarif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uddKlasseEST
        '
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.uddKlasseEST.DisplayLayout.Appearance = Appearance14
        Me.uddKlasseEST.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddKlasseEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddKlasseEST.Location = New System.Drawing.Point(390, 41)
        Me.uddKlasseEST.Name = "uddKlasseEST"
        Me.uddKlasseEST.Size = New System.Drawing.Size(224, 152)
        Me.uddKlasseEST.TabIndex = 190
        Me.uddKlasseEST.Visible = False
        '
        'grpStckLohn
        '
        Me.grpStckLohn.Controls.Add(Me.grpDuV)
        Me.grpStckLohn.Controls.Add(Me.groupAufw)
        Me.grpStckLohn.Controls.Add(Me.lblStBezText)
        Me.grpStckLohn.Controls.Add(Me.ucbStTarif)
        Me.grpStckLohn.Controls.Add(Me.lblStTarif)
        Me.grpStckLohn.Controls.Add(Me.lblStBez)
        Me.grpStckLohn.Controls.Add(Me.ucbStMasch)
        Me.grpStckLohn.Controls.Add(Me.lblStMasch)
        Me.grpStckLohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStckLohn.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpStckLohn.Location = New System.Drawing.Point(995, 4)
        Me.grpStckLohn.Name = "grpStckLohn"
        Me.grpStckLohn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpStckLohn.Size = New System.Drawing.Size(643, 250)
        Me.grpStckLohn.TabIndex = 186
        Me.grpStckLohn.TabStop = False
        Me.grpStckLohn.Text = "Stücklohn"
        '
        'grpDuV
        '
        Me.grpDuV.Controls.Add(Me.nudStLNK)
        Me.grpDuV.Controls.Add(Me.lblStLNK)
        Me.grpDuV.Controls.Add(Me.nudStGrp)
        Me.grpDuV.Controls.Add(Me.lblStGrp)
        Me.grpDuV.Controls.Add(Me.nudDauer)
        Me.grpDuV.Controls.Add(Me.lblDauer)
        Me.grpDuV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDuV.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpDuV.Location = New System.Drawing.Point(6, 169)
        Me.grpDuV.Name = "grpDuV"
        Me.grpDuV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpDuV.Size = New System.Drawing.Size(492, 45)
        Me.grpDuV.TabIndex = 117
        Me.grpDuV.TabStop = False
        Me.grpDuV.Text = "für Hiebsdauer und Verdienst (optional):"
        '
        'nudStLNK
        '
        Me.nudStLNK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStLNK.Location = New System.Drawing.Point(422, 17)
        Me.nudStLNK.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudStLNK.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudStLNK.Name = "nudStLNK"
        Me.nudStLNK.Size = New System.Drawing.Size(64, 20)
        Me.nudStLNK.TabIndex = 117
        Me.nudStLNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStLNK
        '
        Me.lblStLNK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStLNK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStLNK.Location = New System.Drawing.Point(303, 17)
        Me.lblStLNK.Name = "lblStLNK"
        Me.lblStLNK.Size = New System.Drawing.Size(132, 21)
        Me.lblStLNK.TabIndex = 116
        Me.lblStLNK.Text = "Lohnnebenkosten [%]  :"
        Me.lblStLNK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudStGrp
        '
        Me.nudStGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStGrp.Location = New System.Drawing.Point(233, 18)
        Me.nudStGrp.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudStGrp.Name = "nudStGrp"
        Me.nudStGrp.Size = New System.Drawing.Size(64, 20)
        Me.nudStGrp.TabIndex = 115
        Me.nudStGrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStGrp
        '
        Me.lblStGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStGrp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStGrp.Location = New System.Drawing.Point(143, 16)
        Me.lblStGrp.Name = "lblStGrp"
        Me.lblStGrp.Size = New System.Drawing.Size(89, 21)
        Me.lblStGrp.TabIndex = 114
        Me.lblStGrp.Text = "Gruppengröße :"
        Me.lblStGrp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudDauer
        '
        Me.nudDauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDauer.Location = New System.Drawing.Point(66, 17)
        Me.nudDauer.Name = "nudDauer"
        Me.nudDauer.Size = New System.Drawing.Size(64, 20)
        Me.nudDauer.TabIndex = 103
        Me.nudDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDauer
        '
        Me.lblDauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDauer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDauer.Location = New System.Drawing.Point(9, 17)
        Me.lblDauer.Name = "lblDauer"
        Me.lblDauer.Size = New System.Drawing.Size(63, 21)
        Me.lblDauer.TabIndex = 96
        Me.lblDauer.Text = "Dauer [h] :"
        Me.lblDauer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'groupAufw
        '
        Me.groupAufw.Controls.Add(Me.btnStTarifInfo)
        Me.groupAufw.Controls.Add(Me.grpMWST)
        Me.groupAufw.Controls.Add(Me.uneStSachkost)
        Me.groupAufw.Controls.Add(Me.lblSTSachkost)
        Me.groupAufw.Controls.Add(Me.ucbStLK)
        Me.groupAufw.Controls.Add(Me.lblStLK)
        Me.groupAufw.Controls.Add(Me.ucbStEh)
        Me.groupAufw.Controls.Add(Me.nudStZuAbschl)
        Me.groupAufw.Controls.Add(Me.lblStEH)
        Me.groupAufw.Controls.Add(Me.lblStZuAbschl)
        Me.groupAufw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupAufw.ForeColor = System.Drawing.SystemColors.Highlight
        Me.groupAufw.Location = New System.Drawing.Point(6, 59)
        Me.groupAufw.Name = "groupAufw"
        Me.groupAufw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.groupAufw.Size = New System.Drawing.Size(492, 107)
        Me.groupAufw.TabIndex = 116
        Me.groupAufw.TabStop = False
        '
        'btnStTarifInfo
        '
        Me.btnStTarifInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnStTarifInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStTarifInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStTarifInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStTarifInfo.Location = New System.Drawing.Point(132, 38)
        Me.btnStTarifInfo.Name = "btnStTarifInfo"
        Me.btnStTarifInfo.Size = New System.Drawing.Size(170, 38)
        Me.btnStTarifInfo.TabIndex = 196
        Me.btnStTarifInfo.Text = "&Tarif Info"
        Me.btnStTarifInfo.UseVisualStyleBackColor = True
        Me.btnStTarifInfo.Visible = False
        '
        'grpMWST
        '
        Me.grpMWST.Controls.Add(Me.ucbStMwSt)
        Me.grpMWST.Controls.Add(Me.cbMwSt)
        Me.grpMWST.Controls.Add(Me.lblStMWST)
        Me.grpMWST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMWST.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpMWST.Location = New System.Drawing.Point(321, 12)
        Me.grpMWST.Name = "grpMWST"
        Me.grpMWST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpMWST.Size = New System.Drawing.Size(165, 86)
        Me.grpMWST.TabIndex = 120
        Me.grpMWST.TabStop = False
        '
        'ucbStMwSt
        '
        Appearance15.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStMwSt.Appearance = Appearance15
        Me.ucbStMwSt.CheckedListSettings.CheckStateMember = ""
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStMwSt.DisplayLayout.Appearance = Appearance16
        UltraGridColumn442.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn442.Header.VisiblePosition = 0
        UltraGridColumn442.Width = 61
        UltraGridColumn443.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn443.Header.VisiblePosition = 1
        UltraGridColumn443.Width = 67
        UltraGridColumn444.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn444.Header.VisiblePosition = 2
        UltraGridColumn444.Width = 66
        UltraGridBand64.Columns.AddRange(New Object() {UltraGridColumn442, UltraGridColumn443, UltraGridColumn444})
        Me.ucbStMwSt.DisplayLayout.BandsSerializer.Add(UltraGridBand64)
        Me.ucbStMwSt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStMwSt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStMwSt.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStMwSt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.ucbStMwSt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStMwSt.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.ucbStMwSt.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStMwSt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStMwSt.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStMwSt.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.ucbStMwSt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStMwSt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStMwSt.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStMwSt.DisplayLayout.Override.CellAppearance = Appearance23
        Me.ucbStMwSt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStMwSt.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStMwSt.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Left"
        Me.ucbStMwSt.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.ucbStMwSt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStMwSt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.ucbStMwSt.DisplayLayout.Override.RowAppearance = Appearance26
        Me.ucbStMwSt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStMwSt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.ucbStMwSt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbStMwSt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbStMwSt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbStMwSt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbStMwSt.Location = New System.Drawing.Point(95, 46)
        Me.ucbStMwSt.Name = "ucbStMwSt"
        Me.ucbStMwSt.Size = New System.Drawing.Size(64, 23)
        Me.ucbStMwSt.SyncWithCurrencyManager = True
        Me.ucbStMwSt.TabIndex = 104
        '
        'cbMwSt
        '
        Me.cbMwSt.AutoSize = True
        Me.cbMwSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMwSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbMwSt.Location = New System.Drawing.Point(9, 26)
        Me.cbMwSt.Name = "cbMwSt"
        Me.cbMwSt.Size = New System.Drawing.Size(83, 17)
        Me.cbMwSt.TabIndex = 105
        Me.cbMwSt.Text = "ohne MwSt."
        Me.cbMwSt.UseVisualStyleBackColor = True
        '
        'lblStMWST
        '
        Me.lblStMWST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStMWST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStMWST.Location = New System.Drawing.Point(6, 46)
        Me.lblStMWST.Name = "lblStMWST"
        Me.lblStMWST.Size = New System.Drawing.Size(95, 21)
        Me.lblStMWST.TabIndex = 96
        Me.lblStMWST.Text = "zzgl. MwSt. [%]  :"
        Me.lblStMWST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneStSachkost
        '
        Me.uneStSachkost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneStSachkost.Location = New System.Drawing.Point(131, 58)
        Me.uneStSachkost.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneStSachkost.MaskInput = "nnn.nn"
        Me.uneStSachkost.Name = "uneStSachkost"
        Me.uneStSachkost.NullText = "0"
        Me.uneStSachkost.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.uneStSachkost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneStSachkost.Size = New System.Drawing.Size(51, 21)
        Me.uneStSachkost.TabIndex = 118
        '
        'lblSTSachkost
        '
        Me.lblSTSachkost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTSachkost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTSachkost.Location = New System.Drawing.Point(9, 56)
        Me.lblSTSachkost.Name = "lblSTSachkost"
        Me.lblSTSachkost.Size = New System.Drawing.Size(136, 21)
        Me.lblSTSachkost.TabIndex = 119
        Me.lblSTSachkost.Text = "SachKosten [EUR/EH] :"
        Me.lblSTSachkost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbStLK
        '
        Appearance28.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStLK.Appearance = Appearance28
        Me.ucbStLK.CheckedListSettings.CheckStateMember = ""
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStLK.DisplayLayout.Appearance = Appearance29
        UltraGridColumn445.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn445.Header.VisiblePosition = 0
        UltraGridColumn445.Width = 63
        UltraGridColumn446.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance30.TextHAlignAsString = "Right"
        UltraGridColumn446.CellAppearance = Appearance30
        UltraGridColumn446.Header.VisiblePosition = 1
        UltraGridColumn446.Width = 68
        UltraGridColumn447.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance31.TextHAlignAsString = "Right"
        UltraGridColumn447.CellAppearance = Appearance31
        UltraGridColumn447.Header.VisiblePosition = 2
        UltraGridColumn447.Width = 64
        UltraGridColumn448.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn448.CellAppearance = Appearance32
        UltraGridColumn448.Header.VisiblePosition = 4
        UltraGridColumn448.Width = 80
        UltraGridColumn449.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance33.TextHAlignAsString = "Right"
        UltraGridColumn449.CellAppearance = Appearance33
        UltraGridColumn449.Header.VisiblePosition = 5
        UltraGridColumn449.Width = 78
        UltraGridColumn450.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn450.Header.VisiblePosition = 3
        UltraGridColumn450.Hidden = True
        UltraGridColumn451.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn451.Header.VisiblePosition = 6
        UltraGridColumn451.Width = 127
        UltraGridBand65.Columns.AddRange(New Object() {UltraGridColumn445, UltraGridColumn446, UltraGridColumn447, UltraGridColumn448, UltraGridColumn449, UltraGridColumn450, UltraGridColumn451})
        Me.ucbStLK.DisplayLayout.BandsSerializer.Add(UltraGridBand65)
        Me.ucbStLK.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStLK.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStLK.DisplayLayout.GroupByBox.Appearance = Appearance34
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStLK.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance35
        Me.ucbStLK.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance36.BackColor2 = System.Drawing.SystemColors.Control
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStLK.DisplayLayout.GroupByBox.PromptAppearance = Appearance36
        Me.ucbStLK.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStLK.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStLK.DisplayLayout.Override.ActiveCellAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStLK.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.ucbStLK.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Me.ucbStLK.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStLK.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStLK.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStLK.DisplayLayout.Override.CellAppearance = Appearance40
        Me.ucbStLK.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStLK.DisplayLayout.Override.CellPadding = 0
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStLK.DisplayLayout.Override.GroupByRowAppearance = Appearance41
        Appearance42.TextHAlignAsString = "Left"
        Me.ucbStLK.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.ucbStLK.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStLK.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.ucbStLK.DisplayLayout.Override.RowAppearance = Appearance43
        Me.ucbStLK.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbStLK.DisplayLayout.Override.SummaryDisplayArea = CType(0, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStLK.DisplayLayout.Override.TemplateAddRowAppearance = Appearance44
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
        Appearance45.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStEh.Appearance = Appearance45
        Me.ucbStEh.CheckedListSettings.CheckStateMember = ""
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStEh.DisplayLayout.Appearance = Appearance46
        UltraGridColumn452.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn452.Header.VisiblePosition = 0
        UltraGridColumn452.Width = 76
        UltraGridColumn453.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn453.Header.VisiblePosition = 1
        UltraGridColumn453.Width = 199
        UltraGridColumn454.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn454.Header.VisiblePosition = 2
        UltraGridColumn454.Width = 72
        UltraGridBand66.Columns.AddRange(New Object() {UltraGridColumn452, UltraGridColumn453, UltraGridColumn454})
        Me.ucbStEh.DisplayLayout.BandsSerializer.Add(UltraGridBand66)
        Me.ucbStEh.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStEh.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStEh.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStEh.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.ucbStEh.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStEh.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.ucbStEh.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStEh.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStEh.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStEh.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.ucbStEh.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStEh.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStEh.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStEh.DisplayLayout.Override.CellAppearance = Appearance53
        Me.ucbStEh.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStEh.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStEh.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.TextHAlignAsString = "Left"
        Me.ucbStEh.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.ucbStEh.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStEh.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.ucbStEh.DisplayLayout.Override.RowAppearance = Appearance56
        Me.ucbStEh.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStEh.DisplayLayout.Override.TemplateAddRowAppearance = Appearance57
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
        Me.nudStZuAbschl.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudStZuAbschl.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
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
        Appearance58.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStTarif.Appearance = Appearance58
        Me.ucbStTarif.CheckedListSettings.CheckStateMember = ""
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStTarif.DisplayLayout.Appearance = Appearance59
    End Sub

End Class
