Imports Infragistics.Win


Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1TarifZeitAusw_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifZeitAusw", -1)
        Dim IDTarifNr As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim Datum As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim TarifName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TarifName")
        Dim MotormanuellID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MotormanuellID")
        Dim EinheitBezugID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitBezugID")
        Dim BezugEinheit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugEinheit")
        Dim EinheitZeitID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitZeitID")
        Dim StEinheit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StEinheit")
        Dim Bemerkung As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim HerkunftID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim ForstamtName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1Maschine_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Maschine", -1)
        Dim IDMasch As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
        Dim Datum1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim MaschName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
        Dim Mietsatz As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
        Dim FaellenAufarbeiten As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim Ruecken As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim Entrinden As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim Regie As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
        Dim Unternehmer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim HerkunftID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1LohnStd_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1LohnStd", -1)
        Dim IDStdLohn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStdLohn")
        Dim StdLohn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StdLohn")
        Dim Bezeichnung As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1EinheitZeit_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6EinheitZeit", -1)
        Dim IDEHZeitPK As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeitPK")
        Dim IDMotormanuell As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMotormanuell")
        Dim IDEHZeit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeit")
        Dim Leistung As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Leistung")
        Dim Einheit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Vor6Verfahren_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Vor6Verfahren", -1)
        Dim Datum4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim IDVerfahren As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVerfahren")
        Dim Verfahrensname As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verfahrensname")
        Dim Bemerkung1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim IDHerkunft As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft", -1, "uddHerkunft")
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblLZuAb.Name = "lblLZuAb"
        Me.lblLZuAb.Size = New System.Drawing.Size(96, 21)
        Me.lblLZuAb.TabIndex = 96
        Me.lblLZuAb.Text = "Zu-/Abschlag [%] :"
        Me.lblLZuAb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBezug
        '
        Me.lblBezug.BackColor = System.Drawing.Color.White
        Me.lblBezug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBezug.Enabled = False
        Me.lblBezug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBezug.ForeColor = System.Drawing.Color.Black
        Me.lblBezug.Location = New System.Drawing.Point(358, 35)
        Me.lblBezug.Name = "lblBezug"
        Me.lblBezug.Size = New System.Drawing.Size(102, 21)
        Me.lblBezug.TabIndex = 115
        Me.lblBezug.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbLZ
        '
        appearance7.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLZ.Appearance = appearance7
        Me.ucbLZ.CheckedListSettings.CheckStateMember = ""
        appearance8.BackColor = System.Drawing.SystemColors.Window
        appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLZ.DisplayLayout.Appearance = appearance8
        IDTarifNr.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDTarifNr.Header.VisiblePosition = 0
        IDTarifNr.Width = 62
        Datum.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Datum.Header.VisiblePosition = 1
        Datum.Width = 51
        TarifName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        TarifName.Header.VisiblePosition = 2
        TarifName.Width = 189
        MotormanuellID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        MotormanuellID.Header.VisiblePosition = 3
        MotormanuellID.Width = 98
        EinheitBezugID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        EinheitBezugID.Header.VisiblePosition = 5
        EinheitBezugID.Hidden = True
        EinheitBezugID.Width = 99
        BezugEinheit.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        BezugEinheit.Header.VisiblePosition = 6
        BezugEinheit.Width = 104
        EinheitZeitID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        EinheitZeitID.Header.VisiblePosition = 8
        EinheitZeitID.Hidden = True
        EinheitZeitID.Width = 81
        StEinheit.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        StEinheit.Header.VisiblePosition = 4
        StEinheit.Width = 134
        Bemerkung.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Bemerkung.Header.VisiblePosition = 9
        Bemerkung.Width = 184
        HerkunftID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        HerkunftID.Header.VisiblePosition = 7
        HerkunftID.Hidden = True
        ForstamtName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        ForstamtName.Header.VisiblePosition = 10
        Def1TarifZeitAusw_Band.Columns.AddRange(New Object() {IDTarifNr, Datum, TarifName, MotormanuellID, EinheitBezugID, BezugEinheit, EinheitZeitID, StEinheit, Bemerkung, HerkunftID, ForstamtName})
        Me.ucbLZ.DisplayLayout.BandsSerializer.Add(Def1TarifZeitAusw_Band)
        Me.ucbLZ.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLZ.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLZ.DisplayLayout.GroupByBox.Appearance = appearance1
        appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLZ.DisplayLayout.GroupByBox.BandLabelAppearance = appearance2
        Me.ucbLZ.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance3.BackColor2 = System.Drawing.SystemColors.Control
        appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLZ.DisplayLayout.GroupByBox.PromptAppearance = appearance3
        Me.ucbLZ.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLZ.DisplayLayout.MaxRowScrollRegions = 1
        appearance4.BackColor = System.Drawing.SystemColors.Window
        appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLZ.DisplayLayout.Override.ActiveCellAppearance = appearance4
        appearance5.BackColor = System.Drawing.SystemColors.Highlight
        appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLZ.DisplayLayout.Override.ActiveRowAppearance = appearance5
        Me.ucbLZ.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLZ.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLZ.DisplayLayout.Override.CardAreaAppearance = appearance6
        appearance9.BorderColor = System.Drawing.Color.Silver
        appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLZ.DisplayLayout.Override.CellAppearance = appearance9
        Me.ucbLZ.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLZ.DisplayLayout.Override.CellPadding = 0
        appearance10.BackColor = System.Drawing.SystemColors.Control
        appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLZ.DisplayLayout.Override.GroupByRowAppearance = appearance10
        appearance11.TextHAlignAsString = "Left"
        Me.ucbLZ.DisplayLayout.Override.HeaderAppearance = appearance11
        Me.ucbLZ.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLZ.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance12.BackColor = System.Drawing.SystemColors.Window
        appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ucbLZ.DisplayLayout.Override.RowAppearance = appearance12
        Me.ucbLZ.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLZ.DisplayLayout.Override.TemplateAddRowAppearance = appearance13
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
        appearance14.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbMasch.Appearance = appearance14
        Me.ucbMasch.CheckedListSettings.CheckStateMember = ""
        appearance15.BackColor = System.Drawing.SystemColors.Window
        appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbMasch.DisplayLayout.Appearance = appearance15
        IDMasch.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDMasch.Header.VisiblePosition = 0
        IDMasch.Width = 62
        Datum1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Datum1.Header.VisiblePosition = 1
        Datum1.Width = 69
        MaschName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        MaschName.Header.VisiblePosition = 2
        MaschName.Width = 136
        Mietsatz.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Mietsatz.Header.VisiblePosition = 3
        Mietsatz.Width = 58
        FaellenAufarbeiten.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        FaellenAufarbeiten.Header.VisiblePosition = 4
        FaellenAufarbeiten.Width = 118
        Ruecken.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Ruecken.Header.VisiblePosition = 5
        Ruecken.Width = 60
        Entrinden.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Entrinden.Header.VisiblePosition = 6
        Entrinden.Width = 63
        Regie.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Regie.Header.VisiblePosition = 7
        Regie.Width = 47
        Unternehmer.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Unternehmer.Header.VisiblePosition = 8
        Unternehmer.Width = 90
        HerkunftID1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        HerkunftID1.Header.VisiblePosition = 9
        Def1Maschine_Band.Columns.AddRange(New Object() {IDMasch, Datum1, MaschName, Mietsatz, FaellenAufarbeiten, Ruecken, Entrinden, Regie, Unternehmer, HerkunftID1})
        Me.ucbMasch.DisplayLayout.BandsSerializer.Add(Def1Maschine_Band)
        Me.ucbMasch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbMasch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbMasch.DisplayLayout.GroupByBox.Appearance = appearance16
        appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbMasch.DisplayLayout.GroupByBox.BandLabelAppearance = appearance17
        Me.ucbMasch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance18.BackColor2 = System.Drawing.SystemColors.Control
        appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbMasch.DisplayLayout.GroupByBox.PromptAppearance = appearance18
        Me.ucbMasch.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbMasch.DisplayLayout.MaxRowScrollRegions = 1
        appearance19.BackColor = System.Drawing.SystemColors.Window
        appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbMasch.DisplayLayout.Override.ActiveCellAppearance = appearance19
        appearance20.BackColor = System.Drawing.SystemColors.Highlight
        appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbMasch.DisplayLayout.Override.ActiveRowAppearance = appearance20
        Me.ucbMasch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbMasch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.ucbMasch.DisplayLayout.Override.CardAreaAppearance = appearance21
        appearance22.BorderColor = System.Drawing.Color.Silver
        appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbMasch.DisplayLayout.Override.CellAppearance = appearance22
        Me.ucbMasch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbMasch.DisplayLayout.Override.CellPadding = 0
        appearance23.BackColor = System.Drawing.SystemColors.Control
        appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbMasch.DisplayLayout.Override.GroupByRowAppearance = appearance23
        appearance24.TextHAlignAsString = "Left"
        Me.ucbMasch.DisplayLayout.Override.HeaderAppearance = appearance24
        Me.ucbMasch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbMasch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance25.BackColor = System.Drawing.SystemColors.Window
        appearance25.BorderColor = System.Drawing.Color.Silver
        Me.ucbMasch.DisplayLayout.Override.RowAppearance = appearance25
        Me.ucbMasch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbMasch.DisplayLayout.Override.TemplateAddRowAppearance = appearance26
        Me.ucbMasch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbMasch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbMasch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbMasch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbMasch.Location = New System.Drawing.Point(131, 12)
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
        appearance27.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLohn.Appearance = appearance27
        Me.ucbLohn.CheckedListSettings.CheckStateMember = ""
        appearance28.BackColor = System.Drawing.SystemColors.Window
        appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLohn.DisplayLayout.Appearance = appearance28
        IDStdLohn.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDStdLohn.Header.VisiblePosition = 0
        IDStdLohn.Width = 75
        StdLohn.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        StdLohn.Header.VisiblePosition = 1
        StdLohn.Width = 74
        Bezeichnung.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Bezeichnung.Header.VisiblePosition = 2
        Bezeichnung.Width = 179
        Def1LohnStd_Band.Columns.AddRange(New Object() {IDStdLohn, StdLohn, Bezeichnung})
        Me.ucbLohn.DisplayLayout.BandsSerializer.Add(Def1LohnStd_Band)
        Me.ucbLohn.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLohn.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohn.DisplayLayout.GroupByBox.Appearance = appearance29
        appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohn.DisplayLayout.GroupByBox.BandLabelAppearance = appearance30
        Me.ucbLohn.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance31.BackColor2 = System.Drawing.SystemColors.Control
        appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohn.DisplayLayout.GroupByBox.PromptAppearance = appearance31
        Me.ucbLohn.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLohn.DisplayLayout.MaxRowScrollRegions = 1
        appearance32.BackColor = System.Drawing.SystemColors.Window
        appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLohn.DisplayLayout.Override.ActiveCellAppearance = appearance32
        appearance33.BackColor = System.Drawing.SystemColors.Highlight
        appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLohn.DisplayLayout.Override.ActiveRowAppearance = appearance33
        Me.ucbLohn.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLohn.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLohn.DisplayLayout.Override.CardAreaAppearance = appearance34
        appearance35.BorderColor = System.Drawing.Color.Silver
        appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLohn.DisplayLayout.Override.CellAppearance = appearance35
        Me.ucbLohn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLohn.DisplayLayout.Override.CellPadding = 0
        appearance36.BackColor = System.Drawing.SystemColors.Control
        appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohn.DisplayLayout.Override.GroupByRowAppearance = appearance36
        appearance37.TextHAlignAsString = "Left"
        Me.ucbLohn.DisplayLayout.Override.HeaderAppearance = appearance37
        Me.ucbLohn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLohn.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance38.BackColor = System.Drawing.SystemColors.Window
        appearance38.BorderColor = System.Drawing.Color.Silver
        Me.ucbLohn.DisplayLayout.Override.RowAppearance = appearance38
        Me.ucbLohn.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLohn.DisplayLayout.Override.TemplateAddRowAppearance = appearance39
        Me.ucbLohn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLohn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLohn.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLohn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLohn.Location = New System.Drawing.Point(141, 13)
        Me.ucbLohn.Name = "ucbLohn"
        Me.ucbLohn.Size = New System.Drawing.Size(64, 23)
        Me.ucbLohn.SyncWithCurrencyManager = True
        Me.ucbLohn.TabIndex = 104
        '
        'nudLNKPZ
        '
        Me.nudLNKPZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLNKPZ.Location = New System.Drawing.Point(141, 38)
        Me.nudLNKPZ.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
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
        'uddHKSSorte
        '
        appearance40.BackColor = System.Drawing.SystemColors.Window
        appearance40.BorderColor = System.Drawing.Color.Silver
        Me.uddHKSSorte.DisplayLayout.Appearance = appearance40
        Me.uddHKSSorte.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddHKSSorte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddHKSSorte.Location = New System.Drawing.Point(565, 168)
        Me.uddHKSSorte.Name = "uddHKSSorte"
        Me.uddHKSSorte.Size = New System.Drawing.Size(224, 152)
        Me.uddHKSSorte.TabIndex = 179
        Me.uddHKSSorte.Visible = False
        '
        'uddMasch
        '
        appearance41.BackColor = System.Drawing.SystemColors.Window
        appearance41.BorderColor = System.Drawing.Color.Silver
        Me.uddMasch.DisplayLayout.Appearance = appearance41
        Me.uddMasch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddMasch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddMasch.Location = New System.Drawing.Point(580, 160)
        Me.uddMasch.Name = "uddMasch"
        Me.uddMasch.Size = New System.Drawing.Size(224, 152)
        Me.uddMasch.TabIndex = 178
        Me.uddMasch.Visible = False
        '
        'uddLohnStd
        '
        appearance42.BackColor = System.Drawing.SystemColors.Window
        appearance42.BorderColor = System.Drawing.Color.Silver
        Me.uddLohnStd.DisplayLayout.Appearance = appearance42
        Me.uddLohnStd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddLohnStd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddLohnStd.Location = New System.Drawing.Point(590, 151)
        Me.uddLohnStd.Name = "uddLohnStd"
        Me.uddLohnStd.Size = New System.Drawing.Size(224, 152)
        Me.uddLohnStd.TabIndex = 177
        Me.uddLohnStd.Visible = False
        '
        'uddKlasseEST
        '
        appearance43.BackColor = System.Drawing.SystemColors.Window
        appearance43.BorderColor = System.Drawing.Color.Silver
        Me.uddKlasseEST.DisplayLayout.Appearance = appearance43
        Me.uddKlasseEST.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddKlasseEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddKlasseEST.Location = New System.Drawing.Point(603, 139)
        Me.uddKlasseEST.Name = "uddKlasseEST"
        Me.uddKlasseEST.Size = New System.Drawing.Size(224, 152)
        Me.uddKlasseEST.TabIndex = 176
        Me.uddKlasseEST.Visible = False
        '
        'uddBaAll
        '
        appearance44.BackColor = System.Drawing.SystemColors.Window
        appearance44.BorderColor = System.Drawing.Color.Silver
        Me.uddBaAll.DisplayLayout.Appearance = appearance44
        Me.uddBaAll.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddBaAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddBaAll.Location = New System.Drawing.Point(615, 128)
        Me.uddBaAll.Name = "uddBaAll"
        Me.uddBaAll.Size = New System.Drawing.Size(224, 152)
        Me.uddBaAll.TabIndex = 175
        Me.uddBaAll.Visible = False
        '
        'uddEinheitZeit
        '
        appearance45.BackColor = System.Drawing.SystemColors.Window
        appearance45.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitZeit.DisplayLayout.Appearance = appearance45
        IDEHZeitPK.Header.VisiblePosition = 0
        IDEHZeitPK.Width = 69
        IDMotormanuell.Header.VisiblePosition = 1
        IDMotormanuell.Hidden = True
        IDEHZeit.Header.VisiblePosition = 2
        IDEHZeit.Hidden = True
        Leistung.Header.VisiblePosition = 3
        Leistung.Width = 79
        Einheit.Header.VisiblePosition = 4
        Def1EinheitZeit_Band.Columns.AddRange(New Object() {IDEHZeitPK, IDMotormanuell, IDEHZeit, Leistung, Einheit})
        Me.uddEinheitZeit.DisplayLayout.BandsSerializer.Add(Def1EinheitZeit_Band)
        Me.uddEinheitZeit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinheitZeit.Location = New System.Drawing.Point(629, 119)
        Me.uddEinheitZeit.Name = "uddEinheitZeit"
        Me.uddEinheitZeit.Size = New System.Drawing.Size(223, 154)
        Me.uddEinheitZeit.TabIndex = 173
        Me.uddEinheitZeit.Visible = False
        '
        'uddEinsatzart
        '
        appearance46.BackColor = System.Drawing.SystemColors.Window
        appearance46.BorderColor = System.Drawing.Color.Silver
        Me.uddEinsatzart.DisplayLayout.Appearance = appearance46
        Me.uddEinsatzart.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinsatzart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinsatzart.Location = New System.Drawing.Point(638, 111)
        Me.uddEinsatzart.Name = "uddEinsatzart"
        Me.uddEinsatzart.Size = New System.Drawing.Size(224, 152)
        Me.uddEinsatzart.TabIndex = 169
        Me.uddEinsatzart.Visible = False
        '
        'uddLohnform
        '
        appearance47.BackColor = System.Drawing.SystemColors.Window
        appearance47.BorderColor = System.Drawing.Color.Silver
        Me.uddLohnform.DisplayLayout.Appearance = appearance47
        Me.uddLohnform.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddLohnform.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddLohnform.Location = New System.Drawing.Point(649, 99)
        Me.uddLohnform.Name = "uddLohnform"
        Me.uddLohnform.Size = New System.Drawing.Size(224, 152)
        Me.uddLohnform.TabIndex = 170
        Me.uddLohnform.Visible = False
        '
        'uddEinheitStueck
        '
        appearance48.BackColor = System.Drawing.SystemColors.Window
        appearance48.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitStueck.DisplayLayout.Appearance = appearance48
        Me.uddEinheitStueck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitStueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinheitStueck.Location = New System.Drawing.Point(659, 85)
        Me.uddEinheitStueck.Name = "uddEinheitStueck"
        Me.uddEinheitStueck.Size = New System.Drawing.Size(224, 152)
        Me.uddEinheitStueck.TabIndex = 171
        Me.uddEinheitStueck.Visible = False
        '
        'uddMwSt
        '
        appearance49.BackColor = System.Drawing.SystemColors.Window
        appearance49.BorderColor = System.Drawing.Color.Silver
        Me.uddMwSt.DisplayLayout.Appearance = appearance49
        Me.uddMwSt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddMwSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddMwSt.Location = New System.Drawing.Point(671, 74)
        Me.uddMwSt.Name = "uddMwSt"
        Me.uddMwSt.Size = New System.Drawing.Size(224, 152)
        Me.uddMwSt.TabIndex = 172
        Me.uddMwSt.Visible = False
        '
        'uddHerkunft
        '
        appearance50.BackColor = System.Drawing.SystemColors.Window
        appearance50.BorderColor = System.Drawing.Color.Silver
        Me.uddHerkunft.DisplayLayout.Appearance = appearance50
        Me.uddHerkunft.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddHerkunft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddHerkunft.Location = New System.Drawing.Point(690, 66)
        Me.uddHerkunft.Name = "uddHerkunft"
        Me.uddHerkunft.Size = New System.Drawing.Size(224, 152)
        Me.uddHerkunft.TabIndex = 164
        Me.uddHerkunft.Visible = False
        '
        'uddBegrenzungsart
        '
        appearance51.BackColor = System.Drawing.SystemColors.Window
        appearance51.BorderColor = System.Drawing.Color.Silver
        Me.uddBegrenzungsart.DisplayLayout.Appearance = appearance51
        Me.uddBegrenzungsart.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddBegrenzungsart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddBegrenzungsart.Location = New System.Drawing.Point(704, 53)
        Me.uddBegrenzungsart.Name = "uddBegrenzungsart"
        Me.uddBegrenzungsart.Size = New System.Drawing.Size(224, 152)
        Me.uddBegrenzungsart.TabIndex = 168
        Me.uddBegrenzungsart.Visible = False
        '
        'uddEinheitBezug
        '
        appearance52.BackColor = System.Drawing.SystemColors.Window
        appearance52.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitBezug.DisplayLayout.Appearance = appearance52
        Me.uddEinheitBezug.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitBezug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinheitBezug.Location = New System.Drawing.Point(716, 39)
        Me.uddEinheitBezug.Name = "uddEinheitBezug"
        Me.uddEinheitBezug.Size = New System.Drawing.Size(224, 152)
        Me.uddEinheitBezug.TabIndex = 167
        Me.uddEinheitBezug.Visible = False
        '
        'uddTarifSeillinie
        '
        appearance53.BackColor = System.Drawing.SystemColors.Window
        appearance53.BorderColor = System.Drawing.Color.Silver
        Me.uddTarifSeillinie.DisplayLayout.Appearance = appearance53
        Me.uddTarifSeillinie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTarifSeillinie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTarifSeillinie.Location = New System.Drawing.Point(730, 24)
        Me.uddTarifSeillinie.Name = "uddTarifSeillinie"
        Me.uddTarifSeillinie.Size = New System.Drawing.Size(224, 152)
        Me.uddTarifSeillinie.TabIndex = 166
        Me.uddTarifSeillinie.Visible = False
        '
        'uddTeilarbeit
        '
        appearance54.BackColor = System.Drawing.SystemColors.Window
        appearance54.BorderColor = System.Drawing.Color.Silver
        Me.uddTeilarbeit.DisplayLayout.Appearance = appearance54
        Me.uddTeilarbeit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTeilarbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTeilarbeit.Location = New System.Drawing.Point(742, 10)
        Me.uddTeilarbeit.Name = "uddTeilarbeit"
        Me.uddTeilarbeit.Size = New System.Drawing.Size(224, 152)
        Me.uddTeilarbeit.TabIndex = 165
        Me.uddTeilarbeit.Visible = False
        '
        'ugrVerf
        '
        Me.ugrVerf.Cursor = System.Windows.Forms.Cursors.Hand
        appearance55.BackColor = System.Drawing.SystemColors.Control
        appearance55.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrVerf.DisplayLayout.Appearance = appearance55
        Datum4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Datum4.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Datum4.Header.VisiblePosition = 0
        Datum4.Width = 85
        IDVerfahren.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDVerfahren.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        IDVerfahren.Header.VisiblePosition = 1
        IDVerfahren.Width = 73
        Verfahrensname.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Verfahrensname.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Verfahrensname.Header.VisiblePosition = 2
        Verfahrensname.Width = 208
        Bemerkung1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Bemerkung1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Bemerkung1.Header.VisiblePosition = 3
        Bemerkung1.Width = 191
        IDHerkunft.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        IDHerkunft.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        IDHerkunft.Header.Caption = "Herkunft"
        IDHerkunft.Header.VisiblePosition = 4
        IDHerkunft.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        IDHerkunft.Width = 185
        Vor6Verfahren_Band.Columns.AddRange(New Object() {Datum4, IDVerfahren, Verfahrensname, Bemerkung1, IDHerkunft})
        Me.ugrVerf.DisplayLayout.BandsSerializer.Add(Vor6Verfahren_Band)
        appearance56.FontData.BoldAsString = "True"
        appearance56.FontData.SizeInPoints = 10.0!
        appearance56.TextHAlignAsString = "Left"
        Me.ugrVerf.DisplayLayout.CaptionAppearance = appearance56
    End Sub

End Class
