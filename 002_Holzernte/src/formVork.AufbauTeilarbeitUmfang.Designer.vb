Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart28()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Teilarbeit", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilarbeit")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Motormanuell")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EST")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Energieholz")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6Begrenzungsart", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBGArt")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Begrenzungsart")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BaLosTA", -1)
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NbLb")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HKSKl", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSKl")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSKlName")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VonDM_cm")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BisDm_cm")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()

        Appearance1.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbEinsatz.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.ucbEinsatz.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbEinsatz.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Me.ucbEinsatz.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbEinsatz.DisplayLayout.Override.CellAppearance = Appearance3
        Me.ucbEinsatz.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbEinsatz.DisplayLayout.Override.CellPadding = 0
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbEinsatz.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance5.TextHAlignAsString = "Left"
        Me.ucbEinsatz.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.ucbEinsatz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbEinsatz.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.ucbEinsatz.DisplayLayout.Override.RowAppearance = Appearance6
        Me.ucbEinsatz.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbEinsatz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
        Me.ucbEinsatz.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbEinsatz.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbEinsatz.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbEinsatz.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbEinsatz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbEinsatz.Location = New System.Drawing.Point(94, 67)
        Me.ucbEinsatz.Name = "ucbEinsatz"
        Me.ucbEinsatz.Size = New System.Drawing.Size(201, 23)
        Me.ucbEinsatz.SyncWithCurrencyManager = True
        Me.ucbEinsatz.TabIndex = 97
        '
        'lblDefArb
        '
        Me.lblDefArb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefArb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefArb.Location = New System.Drawing.Point(8, 42)
        Me.lblDefArb.Name = "lblDefArb"
        Me.lblDefArb.Size = New System.Drawing.Size(80, 21)
        Me.lblDefArb.TabIndex = 96
        Me.lblDefArb.Text = "Teilarbeit Art:"
        Me.lblDefArb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArbID
        '
        Me.lblArbID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblArbID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArbID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblArbID.Location = New System.Drawing.Point(94, 15)
        Me.lblArbID.Name = "lblArbID"
        Me.lblArbID.Size = New System.Drawing.Size(48, 22)
        Me.lblArbID.TabIndex = 95
        Me.lblArbID.Text = "1"
        Me.lblArbID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArbIDt
        '
        Me.lblArbIDt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArbIDt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArbIDt.Location = New System.Drawing.Point(8, 16)
        Me.lblArbIDt.Name = "lblArbIDt"
        Me.lblArbIDt.Size = New System.Drawing.Size(80, 21)
        Me.lblArbIDt.TabIndex = 42
        Me.lblArbIDt.Text = "Teilarbeit Nr.:"
        Me.lblArbIDt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbTA
        '
        Appearance8.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbTA.Appearance = Appearance8
        Me.ucbTA.CheckedListSettings.CheckStateMember = ""
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbTA.DisplayLayout.Appearance = Appearance15
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 279
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.Header.VisiblePosition = 2
        UltraGridColumn8.Width = 88
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 3
        UltraGridColumn9.Hidden = True
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.Header.VisiblePosition = 4
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn12.Header.VisiblePosition = 5
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn13.Header.VisiblePosition = 6
        UltraGridColumn13.Hidden = True
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.VisiblePosition = 7
        UltraGridColumn17.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn8, UltraGridColumn9, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn17})
        Me.ucbTA.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucbTA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbTA.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTA.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTA.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.ucbTA.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTA.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.ucbTA.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbTA.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbTA.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbTA.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.ucbTA.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbTA.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.ucbTA.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbTA.DisplayLayout.Override.CellAppearance = Appearance22
        Me.ucbTA.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbTA.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTA.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        Appearance24.TextHAlignAsString = "Left"
        Me.ucbTA.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.ucbTA.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbTA.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.ucbTA.DisplayLayout.Override.RowAppearance = Appearance25
        Me.ucbTA.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbTA.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.ucbTA.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbTA.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbTA.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbTA.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbTA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbTA.Location = New System.Drawing.Point(94, 41)
        Me.ucbTA.Name = "ucbTA"
        Me.ucbTA.Size = New System.Drawing.Size(201, 23)
        Me.ucbTA.SyncWithCurrencyManager = True
        Me.ucbTA.TabIndex = 6
        '
        'uddTeilarbeit
        '
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.uddTeilarbeit.DisplayLayout.Appearance = Appearance27
        Me.uddTeilarbeit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTeilarbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTeilarbeit.Location = New System.Drawing.Point(732, 13)
        Me.uddTeilarbeit.Name = "uddTeilarbeit"
        Me.uddTeilarbeit.Size = New System.Drawing.Size(224, 152)
        Me.uddTeilarbeit.TabIndex = 180
        Me.uddTeilarbeit.Visible = False
        '
        'grpUmfang
        '
        Me.grpUmfang.Controls.Add(Me.btnLosTA)
        Me.grpUmfang.Controls.Add(Me.nudBHD)
        Me.grpUmfang.Controls.Add(Me.lblProzent)
        Me.grpUmfang.Controls.Add(Me.ucbBegr)
        Me.grpUmfang.Controls.Add(Me.nudFLAnt)
        Me.grpUmfang.Controls.Add(Me.lblBaB)
        Me.grpUmfang.Controls.Add(Me.ucbBauB)
        Me.grpUmfang.Controls.Add(Me.ucbHKSB)
        Me.grpUmfang.Controls.Add(Me.lblBegr)
        Me.grpUmfang.Controls.Add(Me.lblFAAnt)
        Me.grpUmfang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUmfang.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpUmfang.Location = New System.Drawing.Point(6, 303)
        Me.grpUmfang.Name = "grpUmfang"
        Me.grpUmfang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpUmfang.Size = New System.Drawing.Size(319, 125)
        Me.grpUmfang.TabIndex = 177
        Me.grpUmfang.TabStop = False
        Me.grpUmfang.Text = "Umfang/Begrenzung der Teilarbeit"
        '
        'btnLosTA
        '
        Me.btnLosTA.AccessibleDescription = ""
        Me.btnLosTA.AccessibleName = ""
        Me.btnLosTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLosTA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLosTA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLosTA.Location = New System.Drawing.Point(93, 94)
        Me.btnLosTA.Name = "btnLosTA"
        Me.btnLosTA.Size = New System.Drawing.Size(147, 22)
        Me.btnLosTA.TabIndex = 124
        Me.btnLosTA.Tag = ""
        Me.btnLosTA.Text = "Teilarbeit Losen zuordnen"
        '
        'nudBHD
        '
        Me.nudBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBHD.Location = New System.Drawing.Point(213, 41)
        Me.nudBHD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudBHD.Name = "nudBHD"
        Me.nudBHD.Size = New System.Drawing.Size(64, 20)
        Me.nudBHD.TabIndex = 121
        Me.nudBHD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblProzent
        '
        Me.lblProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProzent.Location = New System.Drawing.Point(164, 15)
        Me.lblProzent.Name = "lblProzent"
        Me.lblProzent.Size = New System.Drawing.Size(24, 21)
        Me.lblProzent.TabIndex = 120
        Me.lblProzent.Text = "%"
        Me.lblProzent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbBegr
        '
        Appearance28.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBegr.Appearance = Appearance28
        Me.ucbBegr.CheckedListSettings.CheckStateMember = ""
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbBegr.DisplayLayout.Appearance = Appearance29
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Width = 56
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Width = 171
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 63
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4, UltraGridColumn7})
        Me.ucbBegr.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucbBegr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbBegr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBegr.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBegr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.ucbBegr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBegr.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.ucbBegr.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbBegr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbBegr.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Highlight
        Appearance34.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbBegr.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.ucbBegr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbBegr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.ucbBegr.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbBegr.DisplayLayout.Override.CellAppearance = Appearance36
        Me.ucbBegr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbBegr.DisplayLayout.Override.CellPadding = 0
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBegr.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        Appearance38.TextHAlignAsString = "Left"
        Me.ucbBegr.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.ucbBegr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbBegr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.ucbBegr.DisplayLayout.Override.RowAppearance = Appearance39
        Me.ucbBegr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbBegr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.ucbBegr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbBegr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbBegr.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbBegr.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbBegr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbBegr.Location = New System.Drawing.Point(93, 39)
        Me.ucbBegr.Name = "ucbBegr"
        Me.ucbBegr.Size = New System.Drawing.Size(114, 23)
        Me.ucbBegr.SyncWithCurrencyManager = True
        Me.ucbBegr.TabIndex = 6
        '
        'nudFLAnt
        '
        Me.nudFLAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFLAnt.Location = New System.Drawing.Point(94, 16)
        Me.nudFLAnt.Name = "nudFLAnt"
        Me.nudFLAnt.Size = New System.Drawing.Size(64, 20)
        Me.nudFLAnt.TabIndex = 101
        Me.nudFLAnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFLAnt.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblBaB
        '
        Me.lblBaB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaB.Location = New System.Drawing.Point(8, 67)
        Me.lblBaB.Name = "lblBaB"
        Me.lblBaB.Size = New System.Drawing.Size(80, 21)
        Me.lblBaB.TabIndex = 100
        Me.lblBaB.Text = "Baumart :"
        Me.lblBaB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbBauB
        '
        Appearance41.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBauB.Appearance = Appearance41
        Me.ucbBauB.CheckedListSettings.CheckStateMember = ""
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbBauB.DisplayLayout.Appearance = Appearance42
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn10.Hidden = True
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn19.Header.VisiblePosition = 2
        UltraGridColumn19.Width = 146
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn20.Header.VisiblePosition = 3
        UltraGridColumn20.Width = 48
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.Header.VisiblePosition = 4
        UltraGridColumn21.Width = 142
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn10, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
        Me.ucbBauB.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucbBauB.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbBauB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBauB.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBauB.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.ucbBauB.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBauB.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.ucbBauB.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbBauB.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbBauB.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbBauB.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.ucbBauB.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbBauB.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.ucbBauB.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbBauB.DisplayLayout.Override.CellAppearance = Appearance49
        Me.ucbBauB.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbBauB.DisplayLayout.Override.CellPadding = 0
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBauB.DisplayLayout.Override.GroupByRowAppearance = Appearance50
        Appearance51.TextHAlignAsString = "Left"
        Me.ucbBauB.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.ucbBauB.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbBauB.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.ucbBauB.DisplayLayout.Override.RowAppearance = Appearance52
        Me.ucbBauB.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbBauB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.ucbBauB.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbBauB.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbBauB.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbBauB.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbBauB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbBauB.Location = New System.Drawing.Point(93, 65)
        Me.ucbBauB.Name = "ucbBauB"
        Me.ucbBauB.Size = New System.Drawing.Size(114, 23)
        Me.ucbBauB.SyncWithCurrencyManager = True
        Me.ucbBauB.TabIndex = 99
        '
        'ucbHKSB
        '
        Appearance54.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbHKSB.Appearance = Appearance54
        Me.ucbHKSB.CheckedListSettings.CheckStateMember = ""
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbHKSB.DisplayLayout.Appearance = Appearance55
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Width = 58
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.Width = 86
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.Width = 79
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn22.Header.VisiblePosition = 3
        UltraGridColumn22.Width = 72
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn22})
        Me.ucbHKSB.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ucbHKSB.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbHKSB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHKSB.DisplayLayout.GroupByBox.Appearance = Appearance56
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHKSB.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance57
        Me.ucbHKSB.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance58.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance58.BackColor2 = System.Drawing.SystemColors.Control
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHKSB.DisplayLayout.GroupByBox.PromptAppearance = Appearance58
        Me.ucbHKSB.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbHKSB.DisplayLayout.MaxRowScrollRegions = 1
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbHKSB.DisplayLayout.Override.ActiveCellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Highlight
        Appearance60.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbHKSB.DisplayLayout.Override.ActiveRowAppearance = Appearance60
        Me.ucbHKSB.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbHKSB.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Me.ucbHKSB.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbHKSB.DisplayLayout.Override.CellAppearance = Appearance62
        Me.ucbHKSB.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbHKSB.DisplayLayout.Override.CellPadding = 0
        Appearance63.BackColor = System.Drawing.SystemColors.Control
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHKSB.DisplayLayout.Override.GroupByRowAppearance = Appearance63
        Appearance64.TextHAlignAsString = "Left"
        Me.ucbHKSB.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.ucbHKSB.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbHKSB.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.ucbHKSB.DisplayLayout.Override.RowAppearance = Appearance65
        Me.ucbHKSB.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbHKSB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance66
        Me.ucbHKSB.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbHKSB.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbHKSB.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbHKSB.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbHKSB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbHKSB.Location = New System.Drawing.Point(213, 40)
        Me.ucbHKSB.Name = "ucbHKSB"
        Me.ucbHKSB.Size = New System.Drawing.Size(85, 23)
        Me.ucbHKSB.SyncWithCurrencyManager = True
        Me.ucbHKSB.TabIndex = 97
        '
        'lblBegr
        '
        Me.lblBegr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBegr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBegr.Location = New System.Drawing.Point(7, 38)
        Me.lblBegr.Name = "lblBegr"
        Me.lblBegr.Size = New System.Drawing.Size(96, 26)
        Me.lblBegr.TabIndex = 96
        Me.lblBegr.Text = "Stärkegrenze / Begrenzungsart :"
        Me.lblBegr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFAAnt
        '
        Me.lblFAAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFAAnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFAAnt.Location = New System.Drawing.Point(8, 15)
        Me.lblFAAnt.Name = "lblFAAnt"
        Me.lblFAAnt.Size = New System.Drawing.Size(80, 21)
        Me.lblFAAnt.TabIndex = 42
        Me.lblFAAnt.Text = "Flächenanteil :"
        Me.lblFAAnt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpZeitlohn
        '
        Me.grpZeitlohn.Controls.Add(Me.grpSachMot)
        Me.grpZeitlohn.Controls.Add(Me.grpLeistung)
        Me.grpZeitlohn.Controls.Add(Me.lblBezug)
        Me.grpZeitlohn.Controls.Add(Me.ucbLZ)
        Me.grpZeitlohn.Controls.Add(Me.lblLZ)
        Me.grpZeitlohn.Controls.Add(Me.lblBez)
        Me.grpZeitlohn.Controls.Add(Me.ucbMasch)
        Me.grpZeitlohn.Controls.Add(Me.grpLK)
        Me.grpZeitlohn.Controls.Add(Me.nudFaktMas)
        Me.grpZeitlohn.Controls.Add(Me.lblMasch)
        Me.grpZeitlohn.Controls.Add(Me.lblFaktMAS)
        Me.grpZeitlohn.Controls.Add(Me.uddLohnform)
        Me.grpZeitlohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpZeitlohn.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpZeitlohn.Location = New System.Drawing.Point(335, 177)
        Me.grpZeitlohn.Name = "grpZeitlohn"
        Me.grpZeitlohn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpZeitlohn.Size = New System.Drawing.Size(643, 250)
        Me.grpZeitlohn.TabIndex = 183
        Me.grpZeitlohn.TabStop = False
        Me.grpZeitlohn.Text = "Vereinbarung / Zeitlohn"
        '
        'grpSachMot
        '
        Me.grpSachMot.Controls.Add(Me.grpSachMan)
        Me.grpSachMot.Controls.Add(Me.ucbZTMietsatz)
        Me.grpSachMot.Controls.Add(Me.nudSoKo)
        Me.grpSachMot.Controls.Add(Me.lblZTMietsatz)
        Me.grpSachMot.Controls.Add(Me.lblSoKo)
        Me.grpSachMot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSachMot.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpSachMot.Location = New System.Drawing.Point(236, 155)
        Me.grpSachMot.Name = "grpSachMot"
        Me.grpSachMot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpSachMot.Size = New System.Drawing.Size(224, 62)
        Me.grpSachMot.TabIndex = 117
        Me.grpSachMot.TabStop = False
        Me.grpSachMot.Text = "Sachkosten"
        '
        'grpSachMan
        '
        Me.grpSachMan.Controls.Add(Me.uneMSSatz)
        Me.grpSachMan.Controls.Add(Me.uneWZGFakt)
        Me.grpSachMan.Controls.Add(Me.lblWZGeldfakt)
        Me.grpSachMan.Controls.Add(Me.Label5)
        Me.grpSachMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSachMan.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpSachMan.Location = New System.Drawing.Point(0, 0)
        Me.grpSachMan.Name = "grpSachMan"
        Me.grpSachMan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpSachMan.Size = New System.Drawing.Size(224, 66)
        Me.grpSachMan.TabIndex = 118
        Me.grpSachMan.TabStop = False
        Me.grpSachMan.Text = "Sachkosten"
        '
        'uneMSSatz
        '
        Me.uneMSSatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneMSSatz.Location = New System.Drawing.Point(154, 12)
        Me.uneMSSatz.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneMSSatz.MaskInput = "nnn.nn"
        Me.uneMSSatz.Name = "uneMSSatz"
        Me.uneMSSatz.NullText = "0"
        Me.uneMSSatz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.uneMSSatz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneMSSatz.Size = New System.Drawing.Size(64, 21)
        Me.uneMSSatz.TabIndex = 112
        '
        'uneWZGFakt
        '
        Me.uneWZGFakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneWZGFakt.Location = New System.Drawing.Point(154, 35)
        Me.uneWZGFakt.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneWZGFakt.MaskInput = "nnn.nn"
        Me.uneWZGFakt.Name = "uneWZGFakt"
        Me.uneWZGFakt.NullText = "0"
        Me.uneWZGFakt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.uneWZGFakt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneWZGFakt.Size = New System.Drawing.Size(64, 21)
        Me.uneWZGFakt.TabIndex = 110
        '
        'lblWZGeldfakt
        '
        Me.lblWZGeldfakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWZGeldfakt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWZGeldfakt.Location = New System.Drawing.Point(8, 34)
        Me.lblWZGeldfakt.Name = "lblWZGeldfakt"
        Me.lblWZGeldfakt.Size = New System.Drawing.Size(163, 21)
        Me.lblWZGeldfakt.TabIndex = 109
        Me.lblWZGeldfakt.Text = "Werkzeug [EUR/h] :"
        Me.lblWZGeldfakt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 21)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "MS-Satz [EUR/h] :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbZTMietsatz
        '
        Appearance67.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbZTMietsatz.Appearance = Appearance67
        Me.ucbZTMietsatz.CheckedListSettings.CheckStateMember = ""
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbZTMietsatz.DisplayLayout.Appearance = Appearance68
    End Sub

End Class
