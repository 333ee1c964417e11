Partial Class formstamm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formstamm))
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand26 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand27 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn136 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand28 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn137 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn138 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn139 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand29 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn140 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn141 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn142 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand30 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn143 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn144 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn145 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Table", -1)
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sortiment")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WZSortKZ")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WZUsed")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorte")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guetevon")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guetebis")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Partner")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("INAKT", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NbLb")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorteID")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GueteVonID")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GueteBisID")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.grpVerarb.Controls.Add(Me.cbMitt)
        Me.grpVerarb.Controls.Add(Me.cbent)
        Me.grpVerarb.Controls.Add(Me.lblabgelegt)
        Me.grpVerarb.Controls.Add(Me.lblges)
        Me.grpVerarb.Controls.Add(Me.lblabgelangt)
        Me.grpVerarb.Controls.Add(Me.lblverm)
        Me.grpVerarb.Controls.Add(Me.lblMitte)
        Me.grpVerarb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVerarb.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.grpVerarb.Location = New System.Drawing.Point(352, 130)
        Me.grpVerarb.Name = "grpVerarb"
        Me.grpVerarb.Size = New System.Drawing.Size(136, 194)
        Me.grpVerarb.TabIndex = 84
        Me.grpVerarb.TabStop = False
        Me.grpVerarb.Text = "Verarbeitung"
        '
        'cbverm
        '
        Me.cbverm.Location = New System.Drawing.Point(94, 81)
        Me.cbverm.Name = "cbverm"
        Me.cbverm.Size = New System.Drawing.Size(16, 16)
        Me.cbverm.TabIndex = 32
        '
        'lblent
        '
        Me.lblent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblent.Location = New System.Drawing.Point(16, 26)
        Me.lblent.Name = "lblent"
        Me.lblent.Size = New System.Drawing.Size(72, 16)
        Me.lblent.TabIndex = 111
        Me.lblent.Text = "entrindet :"
        Me.lblent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbabgelegt
        '
        Me.cbabgelegt.Location = New System.Drawing.Point(94, 165)
        Me.cbabgelegt.Name = "cbabgelegt"
        Me.cbabgelegt.Size = New System.Drawing.Size(16, 16)
        Me.cbabgelegt.TabIndex = 35
        '
        'cbges
        '
        Me.cbges.Location = New System.Drawing.Point(94, 137)
        Me.cbges.Name = "cbges"
        Me.cbges.Size = New System.Drawing.Size(16, 16)
        Me.cbges.TabIndex = 34
        '
        'cbabgelangt
        '
        Me.cbabgelangt.Location = New System.Drawing.Point(94, 109)
        Me.cbabgelangt.Name = "cbabgelangt"
        Me.cbabgelangt.Size = New System.Drawing.Size(16, 16)
        Me.cbabgelangt.TabIndex = 33
        '
        'cbMitt
        '
        Me.cbMitt.Location = New System.Drawing.Point(94, 53)
        Me.cbMitt.Name = "cbMitt"
        Me.cbMitt.Size = New System.Drawing.Size(16, 16)
        Me.cbMitt.TabIndex = 31
        '
        'cbent
        '
        Me.cbent.Location = New System.Drawing.Point(94, 26)
        Me.cbent.Name = "cbent"
        Me.cbent.Size = New System.Drawing.Size(16, 16)
        Me.cbent.TabIndex = 30
        '
        'lblabgelegt
        '
        Me.lblabgelegt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblabgelegt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblabgelegt.Location = New System.Drawing.Point(16, 165)
        Me.lblabgelegt.Name = "lblabgelegt"
        Me.lblabgelegt.Size = New System.Drawing.Size(72, 16)
        Me.lblabgelegt.TabIndex = 105
        Me.lblabgelegt.Text = "abgelegt :"
        Me.lblabgelegt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblges
        '
        Me.lblges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblges.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblges.Location = New System.Drawing.Point(16, 137)
        Me.lblges.Name = "lblges"
        Me.lblges.Size = New System.Drawing.Size(72, 16)
        Me.lblges.TabIndex = 104
        Me.lblges.Text = "gesetzt :"
        Me.lblges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblabgelangt
        '
        Me.lblabgelangt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblabgelangt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblabgelangt.Location = New System.Drawing.Point(16, 109)
        Me.lblabgelangt.Name = "lblabgelangt"
        Me.lblabgelangt.Size = New System.Drawing.Size(72, 16)
        Me.lblabgelangt.TabIndex = 103
        Me.lblabgelangt.Text = "abgelängt :"
        Me.lblabgelangt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblverm
        '
        Me.lblverm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblverm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblverm.Location = New System.Drawing.Point(16, 81)
        Me.lblverm.Name = "lblverm"
        Me.lblverm.Size = New System.Drawing.Size(72, 16)
        Me.lblverm.TabIndex = 102
        Me.lblverm.Text = "vermessen :"
        Me.lblverm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMitte
        '
        Me.lblMitte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMitte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMitte.Location = New System.Drawing.Point(16, 53)
        Me.lblMitte.Name = "lblMitte"
        Me.lblMitte.Size = New System.Drawing.Size(72, 16)
        Me.lblMitte.TabIndex = 101
        Me.lblMitte.Text = "Mittenring :"
        Me.lblMitte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpGuete
        '
        Me.grpGuete.Controls.Add(Me.ucbgutvSTH)
        Me.grpGuete.Controls.Add(Me.ucbgutbSTH)
        Me.grpGuete.Controls.Add(Me.ucbgutnSTH)
        Me.grpGuete.Controls.Add(Me.ucbgutvIL)
        Me.grpGuete.Controls.Add(Me.ucbgutbIL)
        Me.grpGuete.Controls.Add(Me.cbKlamm)
        Me.grpGuete.Controls.Add(Me.lblKlamm)
        Me.grpGuete.Controls.Add(Me.lblgutn)
        Me.grpGuete.Controls.Add(Me.lbllgutb)
        Me.grpGuete.Controls.Add(Me.lbllgutv)
        Me.grpGuete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGuete.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpGuete.Location = New System.Drawing.Point(8, 16)
        Me.grpGuete.Name = "grpGuete"
        Me.grpGuete.Size = New System.Drawing.Size(176, 108)
        Me.grpGuete.TabIndex = 83
        Me.grpGuete.TabStop = False
        Me.grpGuete.Text = "HKS-Güte (Losgüte)"
        '
        'ucbgutvSTH
        '
        Me.ucbgutvSTH.CheckedListSettings.CheckStateMember = ""
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutvSTH.DisplayLayout.Appearance = Appearance90
        UltraGridColumn131.Header.VisiblePosition = 0
        UltraGridColumn131.Hidden = True
        UltraGridColumn132.Header.VisiblePosition = 1
        UltraGridColumn132.Width = 44
        UltraGridColumn133.Header.VisiblePosition = 2
        UltraGridColumn133.Hidden = True
        UltraGridBand26.Columns.AddRange(New Object() {UltraGridColumn131, UltraGridColumn132, UltraGridColumn133})
        Me.ucbgutvSTH.DisplayLayout.BandsSerializer.Add(UltraGridBand26)
        Me.ucbgutvSTH.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutvSTH.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbgutvSTH.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbgutvSTH.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.ucbgutvSTH.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbgutvSTH.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.ucbgutvSTH.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbgutvSTH.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbgutvSTH.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbgutvSTH.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.ucbgutvSTH.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbgutvSTH.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.ucbgutvSTH.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutvSTH.DisplayLayout.Override.CellAppearance = Appearance68
        Me.ucbgutvSTH.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbgutvSTH.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbgutvSTH.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.ucbgutvSTH.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.ucbgutvSTH.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbgutvSTH.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutvSTH.DisplayLayout.Override.RowAppearance = Appearance71
        Me.ucbgutvSTH.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbgutvSTH.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.ucbgutvSTH.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutvSTH.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutvSTH.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutvSTH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutvSTH.Location = New System.Drawing.Point(6, 44)
        Me.ucbgutvSTH.Name = "ucbgutvSTH"
        Me.ucbgutvSTH.Size = New System.Drawing.Size(56, 23)
        Me.ucbgutvSTH.SyncWithCurrencyManager = True
        Me.ucbgutvSTH.TabIndex = 9
        '
        'ucbgutbSTH
        '
        Appearance73.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ucbgutbSTH.Appearance = Appearance73
        Me.ucbgutbSTH.CheckedListSettings.CheckStateMember = ""
        Me.ucbgutbSTH.Cursor = System.Windows.Forms.Cursors.Default
        Appearance74.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutbSTH.DisplayLayout.Appearance = Appearance74
        UltraGridColumn134.Header.VisiblePosition = 0
        UltraGridColumn134.Hidden = True
        UltraGridColumn135.Header.VisiblePosition = 1
        UltraGridColumn135.Width = 53
        UltraGridColumn136.Header.VisiblePosition = 2
        UltraGridColumn136.Hidden = True
        UltraGridBand27.Columns.AddRange(New Object() {UltraGridColumn134, UltraGridColumn135, UltraGridColumn136})
        Me.ucbgutbSTH.DisplayLayout.BandsSerializer.Add(UltraGridBand27)
        Me.ucbgutbSTH.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutbSTH.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColorDisabled = System.Drawing.Color.Silver
        Appearance75.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutbSTH.DisplayLayout.Override.CellAppearance = Appearance75
        Me.ucbgutbSTH.DisplayLayout.Override.CellPadding = 0
        Me.ucbgutbSTH.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutbSTH.DisplayLayout.Override.RowAppearance = Appearance76
        Me.ucbgutbSTH.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbgutbSTH.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutbSTH.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutbSTH.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutbSTH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutbSTH.Location = New System.Drawing.Point(64, 44)
        Me.ucbgutbSTH.Name = "ucbgutbSTH"
        Me.ucbgutbSTH.Size = New System.Drawing.Size(56, 23)
        Me.ucbgutbSTH.SyncWithCurrencyManager = True
        Me.ucbgutbSTH.TabIndex = 10
        '
        'ucbgutnSTH
        '
        Appearance77.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ucbgutnSTH.Appearance = Appearance77
        Me.ucbgutnSTH.CheckedListSettings.CheckStateMember = ""
        Appearance78.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutnSTH.DisplayLayout.Appearance = Appearance78
        UltraGridColumn137.Header.VisiblePosition = 0
        UltraGridColumn137.Hidden = True
        UltraGridColumn138.Header.VisiblePosition = 1
        UltraGridColumn138.Width = 44
        UltraGridColumn139.Header.VisiblePosition = 2
        UltraGridColumn139.Hidden = True
        UltraGridBand28.Columns.AddRange(New Object() {UltraGridColumn137, UltraGridColumn138, UltraGridColumn139})
        Me.ucbgutnSTH.DisplayLayout.BandsSerializer.Add(UltraGridBand28)
        Me.ucbgutnSTH.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutnSTH.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbgutnSTH.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbgutnSTH.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance79.BackColorDisabled = System.Drawing.Color.Silver
        Appearance79.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutnSTH.DisplayLayout.Override.CellAppearance = Appearance79
        Me.ucbgutnSTH.DisplayLayout.Override.CellPadding = 0
        Me.ucbgutnSTH.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutnSTH.DisplayLayout.Override.RowAppearance = Appearance80
        Me.ucbgutnSTH.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbgutnSTH.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutnSTH.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutnSTH.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutnSTH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutnSTH.Location = New System.Drawing.Point(122, 44)
        Me.ucbgutnSTH.Name = "ucbgutnSTH"
        Me.ucbgutnSTH.Size = New System.Drawing.Size(52, 23)
        Me.ucbgutnSTH.SyncWithCurrencyManager = True
        Me.ucbgutnSTH.TabIndex = 11
        '
        'ucbgutvIL
        '
        Appearance81.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ucbgutvIL.Appearance = Appearance81
        Me.ucbgutvIL.CheckedListSettings.CheckStateMember = ""
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutvIL.DisplayLayout.Appearance = Appearance82
        UltraGridColumn140.Header.VisiblePosition = 0
        UltraGridColumn140.Hidden = True
        UltraGridColumn141.Header.VisiblePosition = 1
        UltraGridColumn141.Width = 55
        UltraGridColumn142.Header.VisiblePosition = 2
        UltraGridColumn142.Hidden = True
        UltraGridBand29.Columns.AddRange(New Object() {UltraGridColumn140, UltraGridColumn141, UltraGridColumn142})
        Me.ucbgutvIL.DisplayLayout.BandsSerializer.Add(UltraGridBand29)
        Me.ucbgutvIL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutvIL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Appearance83.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutvIL.DisplayLayout.Override.CellAppearance = Appearance83
        Me.ucbgutvIL.DisplayLayout.Override.CellPadding = 0
        Me.ucbgutvIL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutvIL.DisplayLayout.Override.RowAppearance = Appearance84
        Me.ucbgutvIL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbgutvIL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutvIL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutvIL.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutvIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutvIL.Location = New System.Drawing.Point(8, 44)
        Me.ucbgutvIL.Name = "ucbgutvIL"
        Me.ucbgutvIL.Size = New System.Drawing.Size(48, 23)
        Me.ucbgutvIL.SyncWithCurrencyManager = True
        Me.ucbgutvIL.TabIndex = 12
        '
        'ucbgutbIL
        '
        Me.ucbgutbIL.CheckedListSettings.CheckStateMember = ""
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutbIL.DisplayLayout.Appearance = Appearance85
        UltraGridColumn143.Header.VisiblePosition = 0
        UltraGridColumn143.Hidden = True
        UltraGridColumn144.Header.VisiblePosition = 1
        UltraGridColumn144.Width = 44
        UltraGridColumn145.Header.VisiblePosition = 2
        UltraGridColumn145.Hidden = True
        UltraGridBand30.Columns.AddRange(New Object() {UltraGridColumn143, UltraGridColumn144, UltraGridColumn145})
        Me.ucbgutbIL.DisplayLayout.BandsSerializer.Add(UltraGridBand30)
        Me.ucbgutbIL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutbIL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbgutbIL.DisplayLayout.GroupByBox.Appearance = Appearance86
        Appearance87.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbgutbIL.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance87
        Me.ucbgutbIL.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance88.BackColor2 = System.Drawing.SystemColors.Control
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbgutbIL.DisplayLayout.GroupByBox.PromptAppearance = Appearance88
        Me.ucbgutbIL.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbgutbIL.DisplayLayout.MaxRowScrollRegions = 1
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbgutbIL.DisplayLayout.Override.ActiveCellAppearance = Appearance89
        Appearance91.BackColor = System.Drawing.SystemColors.Highlight
        Appearance91.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbgutbIL.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.ucbgutbIL.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbgutbIL.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.ucbgutbIL.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbgutbIL.DisplayLayout.Override.CellAppearance = Appearance93
        Me.ucbgutbIL.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbgutbIL.DisplayLayout.Override.CellPadding = 0
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbgutbIL.DisplayLayout.Override.GroupByRowAppearance = Appearance94
        Appearance95.TextHAlignAsString = "Left"
        Me.ucbgutbIL.DisplayLayout.Override.HeaderAppearance = Appearance95
        Me.ucbgutbIL.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbgutbIL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutbIL.DisplayLayout.Override.RowAppearance = Appearance96
        Me.ucbgutbIL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbgutbIL.DisplayLayout.Override.TemplateAddRowAppearance = Appearance97
        Me.ucbgutbIL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbgutbIL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbgutbIL.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutbIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutbIL.Location = New System.Drawing.Point(64, 44)
        Me.ucbgutbIL.Name = "ucbgutbIL"
        Me.ucbgutbIL.Size = New System.Drawing.Size(50, 23)
        Me.ucbgutbIL.SyncWithCurrencyManager = True
        Me.ucbgutbIL.TabIndex = 13
        '
        'cbKlamm
        '
        Me.cbKlamm.Location = New System.Drawing.Point(144, 80)
        Me.cbKlamm.Name = "cbKlamm"
        Me.cbKlamm.Size = New System.Drawing.Size(16, 16)
        Me.cbKlamm.TabIndex = 14
        '
        'lblKlamm
        '
        Me.lblKlamm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKlamm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKlamm.Location = New System.Drawing.Point(16, 80)
        Me.lblKlamm.Name = "lblKlamm"
        Me.lblKlamm.Size = New System.Drawing.Size(104, 16)
        Me.lblKlamm.TabIndex = 91
        Me.lblKlamm.Text = "Klammerstamm :"
        Me.lblKlamm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblgutn
        '
        Me.lblgutn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgutn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblgutn.Location = New System.Drawing.Point(112, 25)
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
        Me.lbllgutb.Location = New System.Drawing.Point(72, 25)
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
        Me.lbllgutv.Location = New System.Drawing.Point(16, 25)
        Me.lbllgutv.Name = "lbllgutv"
        Me.lbllgutv.Size = New System.Drawing.Size(36, 16)
        Me.lbllgutv.TabIndex = 87
        Me.lbllgutv.Text = "von :"
        Me.lbllgutv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpIL
        '
        Me.grpIL.Controls.Add(Me.cbB)
        Me.grpIL.Controls.Add(Me.cbW)
        Me.grpIL.Controls.Add(Me.lblW)
        Me.grpIL.Controls.Add(Me.cbK)
        Me.grpIL.Controls.Add(Me.lblK)
        Me.grpIL.Controls.Add(Me.lblB)
        Me.grpIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpIL.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpIL.Location = New System.Drawing.Point(8, 130)
        Me.grpIL.Name = "grpIL"
        Me.grpIL.Size = New System.Drawing.Size(176, 103)
        Me.grpIL.TabIndex = 103
        Me.grpIL.TabStop = False
        Me.grpIL.Text = "Angaben zum IL "
        '
        'cbB
        '
        Me.cbB.Location = New System.Drawing.Point(147, 25)
        Me.cbB.Name = "cbB"
        Me.cbB.Size = New System.Drawing.Size(16, 16)
        Me.cbB.TabIndex = 15
        '
        'cbW
        '
        Me.cbW.Location = New System.Drawing.Point(147, 81)
        Me.cbW.Name = "cbW"
        Me.cbW.Size = New System.Drawing.Size(16, 16)
        Me.cbW.TabIndex = 17
        '
        'lblW
        '
        Me.lblW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblW.Location = New System.Drawing.Point(11, 79)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(128, 16)
        Me.lblW.TabIndex = 107
        Me.lblW.Text = "Kranlänge Krone IL-W :"
        Me.lblW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbK
        '
        Me.cbK.Location = New System.Drawing.Point(147, 54)
        Me.cbK.Name = "cbK"
        Me.cbK.Size = New System.Drawing.Size(16, 16)
        Me.cbK.TabIndex = 16
        '
        'lblK
        '
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblK.Location = New System.Drawing.Point(11, 52)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(128, 16)
        Me.lblK.TabIndex = 105
        Me.lblK.Text = "Kranlänge Baum IL-K:"
        Me.lblK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB
        '
        Me.lblB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblB.Location = New System.Drawing.Point(11, 25)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(136, 16)
        Me.lblB.TabIndex = 103
        Me.lblB.Text = "Baumfallende Länge IL-B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnsavetbpgbassort
        '
        Me.btnsavetbpgbassort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsavetbpgbassort.Image = CType(resources.GetObject("btnsavetbpgbassort.Image"), System.Drawing.Image)
        Me.btnsavetbpgbassort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsavetbpgbassort.Location = New System.Drawing.Point(13, 506)
        Me.btnsavetbpgbassort.Name = "btnsavetbpgbassort"
        Me.btnsavetbpgbassort.Size = New System.Drawing.Size(88, 26)
        Me.btnsavetbpgbassort.TabIndex = 39
        Me.btnsavetbpgbassort.Text = "    &speichern"
        '
        'btndeltbpgbassort
        '
        Me.btndeltbpgbassort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndeltbpgbassort.Image = CType(resources.GetObject("btndeltbpgbassort.Image"), System.Drawing.Image)
        Me.btndeltbpgbassort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndeltbpgbassort.Location = New System.Drawing.Point(117, 506)
        Me.btndeltbpgbassort.Name = "btndeltbpgbassort"
        Me.btndeltbpgbassort.Size = New System.Drawing.Size(88, 26)
        Me.btndeltbpgbassort.TabIndex = 40
        Me.btndeltbpgbassort.Text = "  &löschen  "
        '
        'ucbSorti
        '
        Me.ucbSorti.CheckedListSettings.CheckStateMember = ""
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbSorti.DisplayLayout.Appearance = Appearance98
        UltraGridColumn67.Header.VisiblePosition = 0
        UltraGridColumn67.Width = 115
        UltraGridColumn68.Header.VisiblePosition = 1
        UltraGridColumn68.Width = 213
        Appearance99.TextHAlignAsString = "Center"
        UltraGridColumn69.CellAppearance = Appearance99
        UltraGridColumn69.Header.VisiblePosition = 2
        UltraGridColumn69.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn69.Width = 71
        UltraGridColumn70.Header.VisiblePosition = 3
        UltraGridColumn70.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        Appearance100.TextHAlignAsString = "Center"
        UltraGridColumn71.CellAppearance = Appearance100
        UltraGridColumn71.Header.VisiblePosition = 4
        UltraGridColumn71.Width = 66
        Appearance101.TextHAlignAsString = "Center"
        UltraGridColumn72.CellAppearance = Appearance101
        UltraGridColumn72.Header.VisiblePosition = 5
        UltraGridColumn72.Width = 77
        Appearance114.TextHAlignAsString = "Center"
        UltraGridColumn73.CellAppearance = Appearance114
        UltraGridColumn73.Header.VisiblePosition = 6
        UltraGridColumn73.Width = 63
        UltraGridColumn74.Header.VisiblePosition = 7
        UltraGridColumn74.Width = 63
        UltraGridColumn75.Header.VisiblePosition = 8
        UltraGridColumn76.Header.VisiblePosition = 9
        UltraGridColumn76.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn76.Width = 65
        Appearance102.TextHAlignAsString = "Center"
        UltraGridColumn77.CellAppearance = Appearance102
        UltraGridColumn77.Header.VisiblePosition = 10
        UltraGridColumn78.Header.VisiblePosition = 11
        UltraGridColumn79.Header.VisiblePosition = 12
        UltraGridColumn79.Hidden = True
        UltraGridColumn80.Header.VisiblePosition = 13
        UltraGridColumn80.Hidden = True
        UltraGridColumn81.Header.VisiblePosition = 14
        UltraGridColumn81.Hidden = True
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81})
        Me.ucbSorti.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.ucbSorti.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbSorti.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance103.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance103.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance103.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbSorti.DisplayLayout.GroupByBox.Appearance = Appearance103
        Appearance104.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbSorti.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance104
        Me.ucbSorti.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance105.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance105.BackColor2 = System.Drawing.SystemColors.Control
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbSorti.DisplayLayout.GroupByBox.PromptAppearance = Appearance105
        Me.ucbSorti.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbSorti.DisplayLayout.MaxRowScrollRegions = 1
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbSorti.DisplayLayout.Override.ActiveCellAppearance = Appearance106
        Appearance107.BackColor = System.Drawing.SystemColors.Highlight
        Appearance107.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbSorti.DisplayLayout.Override.ActiveRowAppearance = Appearance107
        Me.ucbSorti.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbSorti.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Me.ucbSorti.DisplayLayout.Override.CardAreaAppearance = Appearance108
        Appearance109.BorderColor = System.Drawing.Color.Silver
        Appearance109.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbSorti.DisplayLayout.Override.CellAppearance = Appearance109
        Me.ucbSorti.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbSorti.DisplayLayout.Override.CellPadding = 0
        Appearance110.BackColor = System.Drawing.SystemColors.Control
        Appearance110.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance110.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance110.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbSorti.DisplayLayout.Override.GroupByRowAppearance = Appearance110
        Appearance111.TextHAlignAsString = "Left"
        Me.ucbSorti.DisplayLayout.Override.HeaderAppearance = Appearance111
        Me.ucbSorti.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbSorti.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Me.ucbSorti.DisplayLayout.Override.RowAppearance = Appearance112
        Me.ucbSorti.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbSorti.DisplayLayout.Override.TemplateAddRowAppearance = Appearance113
        Me.ucbSorti.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbSorti.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbSorti.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbSorti.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbSorti.Location = New System.Drawing.Point(14, 19)
        Me.ucbSorti.Name = "ucbSorti"
        Me.ucbSorti.Size = New System.Drawing.Size(227, 23)
        Me.ucbSorti.SyncWithCurrencyManager = True
        Me.ucbSorti.TabIndex = 1
        '
        'pnlSortiment
        '
        Me.pnlSortiment.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlSortiment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSortiment.Controls.Add(Me.lblZEHM)
        Me.pnlSortiment.Controls.Add(Me.lblZG2)
        Me.pnlSortiment.Controls.Add(Me.lblZG1)
        Me.pnlSortiment.Controls.Add(Me.lblZHKSSO)
        Me.pnlSortiment.Controls.Add(Me.lblZBA)
        Me.pnlSortiment.Controls.Add(Me.btnnewtbpgbassort)
        Me.pnlSortiment.Location = New System.Drawing.Point(6, 8)
        Me.pnlSortiment.Name = "pnlSortiment"
        Me.pnlSortiment.Size = New System.Drawing.Size(974, 43)
        Me.pnlSortiment.TabIndex = 7
        '
        'lblZEHM
        '
        Me.lblZEHM.BackColor = System.Drawing.Color.White
        Me.lblZEHM.Enabled = False
        Me.lblZEHM.Location = New System.Drawing.Point(760, 8)
        Me.lblZEHM.Name = "lblZEHM"
        Me.lblZEHM.Size = New System.Drawing.Size(88, 20)
        Me.lblZEHM.TabIndex = 105
        Me.lblZEHM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZG2
        '
        Me.lblZG2.BackColor = System.Drawing.Color.White
        Me.lblZG2.Enabled = False
        Me.lblZG2.Location = New System.Drawing.Point(712, 8)
        Me.lblZG2.Name = "lblZG2"
        Me.lblZG2.Size = New System.Drawing.Size(40, 20)
        Me.lblZG2.TabIndex = 104
        Me.lblZG2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZG1
        '
        Me.lblZG1.BackColor = System.Drawing.Color.White
        Me.lblZG1.Enabled = False
        Me.lblZG1.Location = New System.Drawing.Point(664, 8)
        Me.lblZG1.Name = "lblZG1"
        Me.lblZG1.Size = New System.Drawing.Size(40, 20)
        Me.lblZG1.TabIndex = 103
        Me.lblZG1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZHKSSO
        '
        Me.lblZHKSSO.BackColor = System.Drawing.Color.White
        Me.lblZHKSSO.Enabled = False
        Me.lblZHKSSO.Location = New System.Drawing.Point(608, 8)
        Me.lblZHKSSO.Name = "lblZHKSSO"
        Me.lblZHKSSO.Size = New System.Drawing.Size(48, 20)
        Me.lblZHKSSO.TabIndex = 102
        Me.lblZHKSSO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZBA
        '
        Me.lblZBA.BackColor = System.Drawing.Color.White
        Me.lblZBA.Enabled = False
        Me.lblZBA.Location = New System.Drawing.Point(356, 9)
        Me.lblZBA.Name = "lblZBA"
        Me.lblZBA.Size = New System.Drawing.Size(244, 20)
        Me.lblZBA.TabIndex = 101
        Me.lblZBA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnnewtbpgbassort
        '
        Me.btnnewtbpgbassort.BackColor = System.Drawing.SystemColors.Control
        Me.btnnewtbpgbassort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnewtbpgbassort.Image = CType(resources.GetObject("btnnewtbpgbassort.Image"), System.Drawing.Image)
        Me.btnnewtbpgbassort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnnewtbpgbassort.Location = New System.Drawing.Point(248, 8)
        Me.btnnewtbpgbassort.Name = "btnnewtbpgbassort"
        Me.btnnewtbpgbassort.Size = New System.Drawing.Size(88, 26)
        Me.btnnewtbpgbassort.TabIndex = 39
        Me.btnnewtbpgbassort.Text = "&neu"
        Me.btnnewtbpgbassort.UseVisualStyleBackColor = False
        '
        'tbpgbaspreis
        '
        Me.tbpgbaspreis.Controls.Add(Me.ugrPreise)
    End Sub
End Class
