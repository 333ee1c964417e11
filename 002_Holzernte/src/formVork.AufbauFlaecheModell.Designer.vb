Partial Class formVork
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Defm2Erhebungsart", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDErhArt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erhebungsart")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Defm2Erhebungsart", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDErhArt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erhebungsart")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HiebID", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jahr")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaName")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FbName")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hieb")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Variante")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VarInfo")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinKZ")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Betriebsklasse")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Distr")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abt")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Be")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Revier")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilflaeche")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKalkulationsart")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DringID")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NutzartID")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hiebsflaeche_ha")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_ErhebungsArtID")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_StichprobeFormID")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_AnzProbe")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_Groesse")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_OptimierungsartID")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_SortierungsartID")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_EnergieHolzFlag")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VerfahrensName")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modell")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellHiebID")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellKennung")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellSortierung")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SerieSortKZ")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1BaZuordnung", -1)
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M2Hoehe", -1)
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKollektiv")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBHD")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHD_cmmR")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hoehe_m")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout1 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ucbDefSort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbDefSort.Location = New System.Drawing.Point(84, 18)
        Me.ucbDefSort.Name = "ucbDefSort"
        Me.ucbDefSort.Size = New System.Drawing.Size(174, 23)
        Me.ucbDefSort.SyncWithCurrencyManager = True
        Me.ucbDefSort.TabIndex = 6
        '
        'lblSort
        '
        Me.lblSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSort.Location = New System.Drawing.Point(8, 18)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(72, 22)
        Me.lblSort.TabIndex = 42
        Me.lblSort.Text = "Sortierung :"
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpFl
        '
        Me.grpFl.Controls.Add(Me.lblNutz)
        Me.grpFl.Controls.Add(Me.lblDring)
        Me.grpFl.Controls.Add(Me.ucbNutz)
        Me.grpFl.Controls.Add(Me.ucbDring)
        Me.grpFl.Controls.Add(Me.nudHbsfl)
        Me.grpFl.Controls.Add(Me.lblHbsfl)
        Me.grpFl.Controls.Add(Me.lblha2)
        Me.grpFl.Location = New System.Drawing.Point(16, 213)
        Me.grpFl.Name = "grpFl"
        Me.grpFl.Size = New System.Drawing.Size(320, 108)
        Me.grpFl.TabIndex = 152
        Me.grpFl.TabStop = False
        '
        'lblNutz
        '
        Me.lblNutz.Location = New System.Drawing.Point(6, 72)
        Me.lblNutz.Name = "lblNutz"
        Me.lblNutz.Size = New System.Drawing.Size(72, 20)
        Me.lblNutz.TabIndex = 148
        Me.lblNutz.Text = "Nutzungsart :"
        Me.lblNutz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDring
        '
        Me.lblDring.Location = New System.Drawing.Point(6, 43)
        Me.lblDring.Name = "lblDring"
        Me.lblDring.Size = New System.Drawing.Size(72, 20)
        Me.lblDring.TabIndex = 147
        Me.lblDring.Text = "Dringlichkeit :"
        Me.lblDring.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbNutz
        '
        Appearance1.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbNutz.Appearance = Appearance1
        Me.ucbNutz.CheckedListSettings.CheckStateMember = ""
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbNutz.DisplayLayout.Appearance = Appearance3
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.ucbNutz.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucbNutz.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbNutz.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbNutz.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbNutz.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.ucbNutz.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbNutz.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ucbNutz.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbNutz.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbNutz.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbNutz.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ucbNutz.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbNutz.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.ucbNutz.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbNutz.DisplayLayout.Override.CellAppearance = Appearance10
        Me.ucbNutz.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbNutz.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbNutz.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.ucbNutz.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ucbNutz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbNutz.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.ucbNutz.DisplayLayout.Override.RowAppearance = Appearance13
        Me.ucbNutz.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbNutz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ucbNutz.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbNutz.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbNutz.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbNutz.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbNutz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbNutz.Location = New System.Drawing.Point(92, 72)
        Me.ucbNutz.Name = "ucbNutz"
        Me.ucbNutz.Size = New System.Drawing.Size(222, 23)
        Me.ucbNutz.SyncWithCurrencyManager = True
        Me.ucbNutz.TabIndex = 146
        '
        'ucbDring
        '
        Appearance15.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbDring.Appearance = Appearance15
        Me.ucbDring.CheckedListSettings.CheckStateMember = ""
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbDring.DisplayLayout.Appearance = Appearance27
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.ucbDring.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucbDring.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbDring.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbDring.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbDring.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.ucbDring.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Control
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbDring.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
        Me.ucbDring.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbDring.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbDring.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.Highlight
        Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbDring.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.ucbDring.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbDring.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.ucbDring.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbDring.DisplayLayout.Override.CellAppearance = Appearance34
        Me.ucbDring.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbDring.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbDring.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance36.TextHAlignAsString = "Left"
        Me.ucbDring.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.ucbDring.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbDring.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.ucbDring.DisplayLayout.Override.RowAppearance = Appearance37
        Me.ucbDring.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbDring.DisplayLayout.Override.TemplateAddRowAppearance = Appearance38
        Me.ucbDring.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbDring.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbDring.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbDring.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbDring.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbDring.Location = New System.Drawing.Point(92, 43)
        Me.ucbDring.Name = "ucbDring"
        Me.ucbDring.Size = New System.Drawing.Size(222, 23)
        Me.ucbDring.SyncWithCurrencyManager = True
        Me.ucbDring.TabIndex = 145
        '
        'nudHbsfl
        '
        Me.nudHbsfl.DecimalPlaces = 1
        Me.nudHbsfl.Location = New System.Drawing.Point(92, 14)
        Me.nudHbsfl.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudHbsfl.Name = "nudHbsfl"
        Me.nudHbsfl.Size = New System.Drawing.Size(64, 20)
        Me.nudHbsfl.TabIndex = 13
        Me.nudHbsfl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHbsfl
        '
        Me.lblHbsfl.Location = New System.Drawing.Point(6, 14)
        Me.lblHbsfl.Name = "lblHbsfl"
        Me.lblHbsfl.Size = New System.Drawing.Size(72, 20)
        Me.lblHbsfl.TabIndex = 142
        Me.lblHbsfl.Text = "Hiebsfläche :"
        Me.lblHbsfl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblha2
        '
        Me.lblha2.Location = New System.Drawing.Point(164, 14)
        Me.lblha2.Name = "lblha2"
        Me.lblha2.Size = New System.Drawing.Size(32, 20)
        Me.lblha2.TabIndex = 144
        Me.lblha2.Text = "ha"
        Me.lblha2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbpgvorBHD
        '
        Me.tbpgvorBHD.Controls.Add(Me.grpModellCopy)
        Me.tbpgvorBHD.Controls.Add(Me.uddBA)
        Me.tbpgvorBHD.Controls.Add(Me.grpugr)
        Me.tbpgvorBHD.Controls.Add(Me.grpBA)
        Me.tbpgvorBHD.Controls.Add(Me.uddHoehest)
        Me.tbpgvorBHD.Controls.Add(Me.uddEHSchaft)
        Me.tbpgvorBHD.Controls.Add(Me.uddhoeheart)
        Me.tbpgvorBHD.Controls.Add(Me.uddBHDrund)
        Me.tbpgvorBHD.Controls.Add(Me.uddVertBreit)
        Me.tbpgvorBHD.Controls.Add(Me.uddEHAush)
        Me.tbpgvorBHD.Controls.Add(Me.uddSchaetz)
        Me.tbpgvorBHD.Controls.Add(Me.uddFormigkeit)
        Me.tbpgvorBHD.Controls.Add(Me.ugrBHDuH)
        Me.tbpgvorBHD.Controls.Add(Me.btnDelBaKolltbpgBHD)
        Me.tbpgvorBHD.Controls.Add(Me.btnPrinttbpgvorkBHD)
        Me.tbpgvorBHD.Controls.Add(Me.btnExceltbpgvorkBHD)
        Me.tbpgvorBHD.Controls.Add(Me.btnDeltbpgBHD)
        Me.tbpgvorBHD.Controls.Add(Me.btnNewtbpgBHD)
        Me.tbpgvorBHD.Controls.Add(Me.btnSavetbpgBHD)
        Me.tbpgvorBHD.Location = New System.Drawing.Point(4, 22)
        Me.tbpgvorBHD.Name = "tbpgvorBHD"
        Me.tbpgvorBHD.Size = New System.Drawing.Size(985, 554)
        Me.tbpgvorBHD.TabIndex = 5
        Me.tbpgvorBHD.Text = "BHD-Verteilung und Höhe"
        Me.tbpgvorBHD.UseVisualStyleBackColor = True
        '
        'grpModellCopy
        '
        Me.grpModellCopy.Controls.Add(Me.ucbModell)
        Me.grpModellCopy.Controls.Add(Me.btncopyModell)
        Me.grpModellCopy.Location = New System.Drawing.Point(496, 509)
        Me.grpModellCopy.Name = "grpModellCopy"
        Me.grpModellCopy.Size = New System.Drawing.Size(245, 42)
        Me.grpModellCopy.TabIndex = 139
        Me.grpModellCopy.TabStop = False
        Me.grpModellCopy.Text = "verfügbare Modelle :"
        '
        'ucbModell
        '
        Appearance39.BackColorDisabled = System.Drawing.Color.White
        Appearance39.BackColorDisabled2 = System.Drawing.Color.White
        Appearance39.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.ucbModell.Appearance = Appearance39
        Me.ucbModell.CheckedListSettings.CheckStateMember = ""
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance40.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbModell.DisplayLayout.Appearance = Appearance40
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.Width = 60
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn8.Width = 71
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn9.Hidden = True
        UltraGridColumn9.Width = 77
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.Header.VisiblePosition = 4
        UltraGridColumn11.Hidden = True
        UltraGridColumn11.Width = 68
        UltraGridColumn12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn12.Header.VisiblePosition = 5
        UltraGridColumn13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn13.Header.VisiblePosition = 6
        UltraGridColumn13.Width = 80
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.Header.VisiblePosition = 7
        UltraGridColumn14.Width = 60
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 8
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.Header.VisiblePosition = 21
        UltraGridColumn16.Width = 50
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.VisiblePosition = 10
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn18.Header.VisiblePosition = 12
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn19.Header.VisiblePosition = 13
        UltraGridColumn19.Hidden = True
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn20.Header.VisiblePosition = 15
        UltraGridColumn20.Hidden = True
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.Header.VisiblePosition = 17
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn22.Header.VisiblePosition = 19
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn23.Header.VisiblePosition = 9
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn24.Header.VisiblePosition = 22
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn25.Header.VisiblePosition = 23
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn26.Header.VisiblePosition = 14
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn27.Header.VisiblePosition = 11
        UltraGridColumn27.Hidden = True
        UltraGridColumn27.Width = 64
        UltraGridColumn28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn28.Header.VisiblePosition = 24
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn29.Header.VisiblePosition = 25
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn30.Header.VisiblePosition = 26
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn31.Header.VisiblePosition = 16
        UltraGridColumn31.Hidden = True
        UltraGridColumn32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn32.Header.VisiblePosition = 18
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn33.Header.VisiblePosition = 20
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn34.Header.VisiblePosition = 27
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn35.Header.VisiblePosition = 28
        UltraGridColumn36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn36.Header.VisiblePosition = 29
        UltraGridColumn36.Hidden = True
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn37.Header.VisiblePosition = 30
        UltraGridColumn37.Hidden = True
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn38.Header.VisiblePosition = 31
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn39.Header.VisiblePosition = 32
        UltraGridColumn39.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39})
        Me.ucbModell.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucbModell.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbModell.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbModell.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbModell.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.ucbModell.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbModell.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.ucbModell.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbModell.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbModell.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbModell.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.ucbModell.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbModell.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.ucbModell.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbModell.DisplayLayout.Override.CellAppearance = Appearance22
        Me.ucbModell.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbModell.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbModell.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        Appearance24.TextHAlignAsString = "Left"
        Me.ucbModell.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.ucbModell.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbModell.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.ucbModell.DisplayLayout.Override.RowAppearance = Appearance25
        Me.ucbModell.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbModell.DisplayLayout.Override.TemplateAddRowAppearance = Appearance42
        Me.ucbModell.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbModell.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbModell.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbModell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbModell.Location = New System.Drawing.Point(10, 13)
        Me.ucbModell.Name = "ucbModell"
        Me.ucbModell.Size = New System.Drawing.Size(96, 23)
        Me.ucbModell.SyncWithCurrencyManager = True
        Me.ucbModell.TabIndex = 20
        '
        'btncopyModell
        '
        Me.btncopyModell.AccessibleDescription = ""
        Me.btncopyModell.AccessibleName = ""
        Me.btncopyModell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncopyModell.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncopyModell.Location = New System.Drawing.Point(112, 13)
        Me.btncopyModell.Name = "btncopyModell"
        Me.btncopyModell.Size = New System.Drawing.Size(127, 24)
        Me.btncopyModell.TabIndex = 19
        Me.btncopyModell.Tag = ""
        Me.btncopyModell.Text = "&Modell übernehmen"
        '
        'uddBA
        '
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.uddBA.DisplayLayout.Appearance = Appearance43
        UltraGridColumn40.Header.VisiblePosition = 0
        UltraGridColumn41.Header.VisiblePosition = 1
        UltraGridColumn41.Width = 142
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn40, UltraGridColumn41})
        Me.uddBA.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.uddBA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddBA.DisplayMember = "Baumart"
        Me.uddBA.Location = New System.Drawing.Point(200, 100)
        Me.uddBA.Name = "uddBA"
        Me.uddBA.Size = New System.Drawing.Size(200, 112)
        Me.uddBA.TabIndex = 112
        Me.uddBA.ValueMember = "IDBa"
        Me.uddBA.Visible = False
        '
        'grpugr
        '
        Me.grpugr.Controls.Add(Me.ugrHoehe)
        Me.grpugr.Controls.Add(Me.ugrBHDVert)
        Me.grpugr.Location = New System.Drawing.Point(498, 243)
        Me.grpugr.Name = "grpugr"
        Me.grpugr.Size = New System.Drawing.Size(483, 264)
        Me.grpugr.TabIndex = 62
        Me.grpugr.TabStop = False
        '
        'ugrHoehe
        '
        Me.ugrHoehe.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Me.ugrHoehe.DisplayLayout.Appearance = Appearance45
        UltraGridColumn42.Header.VisiblePosition = 0
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.VisiblePosition = 1
        UltraGridColumn43.Hidden = True
        UltraGridColumn44.Header.VisiblePosition = 2
        UltraGridColumn44.Hidden = True
        UltraGridColumn45.Header.VisiblePosition = 3
        UltraGridColumn45.Hidden = True
        Appearance46.TextHAlignAsString = "Center"
        UltraGridColumn46.CellAppearance = Appearance46
        UltraGridColumn46.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn46.Header.VisiblePosition = 4
        UltraGridColumn46.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn46.MaskInput = "nnnnnn"
        UltraGridColumn46.NullText = "0"
        UltraGridColumn46.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn46.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(84, 0)
        Appearance47.TextHAlignAsString = "Center"
        UltraGridColumn47.CellAppearance = Appearance47
        UltraGridColumn47.Header.VisiblePosition = 5
        UltraGridColumn47.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn47.MaskInput = "nnn,nnn.nn"
        UltraGridColumn47.NullText = "0"
        UltraGridColumn47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47})
        UltraGridBand7.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ugrHoehe.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.TextHAlignAsString = "Left"
        Me.ugrHoehe.DisplayLayout.CaptionAppearance = Appearance48
        Me.ugrHoehe.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance49.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrHoehe.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance50.BorderColor = System.Drawing.Color.Gray
        Appearance50.ForeColor = System.Drawing.Color.Blue
        Appearance50.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrHoehe.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.ugrHoehe.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrHoehe.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrHoehe.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrHoehe.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.ugrHoehe.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance52.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrHoehe.DisplayLayout.Override.CellAppearance = Appearance52
        Me.ugrHoehe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrHoehe.DisplayLayout.Override.DataErrorRowAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrHoehe.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance54
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.ugrHoehe.DisplayLayout.Override.RowAppearance = Appearance55
        Me.ugrHoehe.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrHoehe.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance56.BackColor = System.Drawing.SystemColors.Info
        Appearance56.ForeColor = System.Drawing.Color.Black
        Me.ugrHoehe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance56
        Me.ugrHoehe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout1.Appearance = Appearance57
        UltraGridColumn48.DefaultCellValue = "0"
        UltraGridColumn48.Header.VisiblePosition = 0
        UltraGridColumn48.MaskInput = ""
        UltraGridColumn48.Width = 63
        UltraGridColumn49.Header.VisiblePosition = 1
        UltraGridColumn49.Width = 339
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn48, UltraGridColumn49})
        UltraGridLayout1.BandsSerializer.Add(UltraGridBand10)
        UltraGridLayout1.Key = "test"
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.ActiveRowAppearance = Appearance58
        UltraGridLayout1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        UltraGridLayout1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance59.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout1.Override.CardAreaAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowSelectorAppearance = Appearance61
        Appearance62.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout1.Override.RowAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.SystemColors.Highlight
        Appearance63.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout1.Override.SelectedCellAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.SystemColors.Info
        Appearance64.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.SelectedRowAppearance = Appearance64
        UltraGridLayout1.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout1.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance65.BackColor = System.Drawing.SystemColors.Info
        Appearance65.ForeColor = System.Drawing.Color.Black
        UltraGridLayout1.Override.TemplateAddRowAppearance = Appearance65
        Me.ugrHoehe.Layouts.Add(UltraGridLayout1)
        Me.ugrHoehe.Location = New System.Drawing.Point(252, 16)
        Me.ugrHoehe.Name = "ugrHoehe"
        Me.ugrHoehe.Size = New System.Drawing.Size(225, 240)
        Me.ugrHoehe.TabIndex = 51
        Me.ugrHoehe.Text = "Höhen :"
        Me.ugrHoehe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrBHDVert
        '
        Me.ugrBHDVert.Cursor = System.Windows.Forms.Cursors.SizeNS
        Appearance66.BackColor = System.Drawing.SystemColors.Control
        Me.ugrBHDVert.DisplayLayout.Appearance = Appearance66
    End Sub

End Class
