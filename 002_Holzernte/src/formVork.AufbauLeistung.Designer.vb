Partial Public Class formVork

    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart29()
        Dim UltraGridBand16 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("def1Maschine", -1)
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand17 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifZeitWert", -1)
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugVon")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugBis")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertLeistungMaschine")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertArbeiter")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertMSaege")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Forstamtname")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand18 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6EinheitZeit", -1)
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMotormanuell")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeit")
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Leistung")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand19 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifZeitWert", -1)
        Dim UltraGridColumn108 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugVon")
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugBis")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertLeistungMaschine")
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertArbeiter")
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertMSaege")
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Forstamtname")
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
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifZeit", -1)
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TarifName")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MotormanuellID")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitBezugID")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugEinheit")
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitZeitID")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StEinheit")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn86.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn86.Header.VisiblePosition = 0
        UltraGridColumn86.Width = 64
        UltraGridColumn87.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn87.Header.VisiblePosition = 8
        UltraGridColumn87.Width = 84
        UltraGridColumn88.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn88.Header.VisiblePosition = 1
        UltraGridColumn88.Width = 176
        UltraGridColumn89.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance91.TextHAlignAsString = "Right"
        UltraGridColumn89.CellAppearance = Appearance91
        UltraGridColumn89.Header.VisiblePosition = 2
        UltraGridColumn89.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
        UltraGridColumn89.Width = 65
        UltraGridColumn90.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn90.Header.VisiblePosition = 3
        UltraGridColumn90.Hidden = True
        UltraGridColumn91.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn91.Header.VisiblePosition = 4
        UltraGridColumn91.Hidden = True
        UltraGridColumn92.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn92.Header.VisiblePosition = 5
        UltraGridColumn92.Hidden = True
        UltraGridColumn93.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn93.Header.VisiblePosition = 6
        UltraGridColumn93.Hidden = True
        UltraGridColumn94.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn94.Header.VisiblePosition = 7
        UltraGridColumn94.Hidden = True
        UltraGridColumn95.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn95.Header.VisiblePosition = 9
        UltraGridColumn95.Width = 73
        UltraGridBand16.Columns.AddRange(New Object() {UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95})
        Me.ucbZTMietsatz.DisplayLayout.BandsSerializer.Add(UltraGridBand16)
        Me.ucbZTMietsatz.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbZTMietsatz.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbZTMietsatz.DisplayLayout.GroupByBox.Appearance = Appearance92
        Appearance93.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbZTMietsatz.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance93
        Me.ucbZTMietsatz.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance94.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance94.BackColor2 = System.Drawing.SystemColors.Control
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance94.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbZTMietsatz.DisplayLayout.GroupByBox.PromptAppearance = Appearance94
        Me.ucbZTMietsatz.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbZTMietsatz.DisplayLayout.MaxRowScrollRegions = 1
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbZTMietsatz.DisplayLayout.Override.ActiveCellAppearance = Appearance95
        Appearance96.BackColor = System.Drawing.SystemColors.Highlight
        Appearance96.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbZTMietsatz.DisplayLayout.Override.ActiveRowAppearance = Appearance96
        Me.ucbZTMietsatz.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbZTMietsatz.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Me.ucbZTMietsatz.DisplayLayout.Override.CardAreaAppearance = Appearance97
        Appearance98.BorderColor = System.Drawing.Color.Silver
        Appearance98.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbZTMietsatz.DisplayLayout.Override.CellAppearance = Appearance98
        Me.ucbZTMietsatz.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbZTMietsatz.DisplayLayout.Override.CellPadding = 0
        Appearance99.BackColor = System.Drawing.SystemColors.Control
        Appearance99.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance99.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance99.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbZTMietsatz.DisplayLayout.Override.GroupByRowAppearance = Appearance99
        Appearance100.TextHAlignAsString = "Left"
        Me.ucbZTMietsatz.DisplayLayout.Override.HeaderAppearance = Appearance100
        Me.ucbZTMietsatz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbZTMietsatz.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Me.ucbZTMietsatz.DisplayLayout.Override.RowAppearance = Appearance101
        Me.ucbZTMietsatz.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance102.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbZTMietsatz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance102
        Me.ucbZTMietsatz.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbZTMietsatz.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbZTMietsatz.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbZTMietsatz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbZTMietsatz.Location = New System.Drawing.Point(154, 11)
        Me.ucbZTMietsatz.Name = "ucbZTMietsatz"
        Me.ucbZTMietsatz.Size = New System.Drawing.Size(64, 23)
        Me.ucbZTMietsatz.SyncWithCurrencyManager = True
        Me.ucbZTMietsatz.TabIndex = 104
        '
        'nudSoKo
        '
        Me.nudSoKo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSoKo.Location = New System.Drawing.Point(154, 36)
        Me.nudSoKo.Name = "nudSoKo"
        Me.nudSoKo.Size = New System.Drawing.Size(64, 20)
        Me.nudSoKo.TabIndex = 103
        Me.nudSoKo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblZTMietsatz
        '
        Me.lblZTMietsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZTMietsatz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZTMietsatz.Location = New System.Drawing.Point(8, 13)
        Me.lblZTMietsatz.Name = "lblZTMietsatz"
        Me.lblZTMietsatz.Size = New System.Drawing.Size(117, 21)
        Me.lblZTMietsatz.TabIndex = 98
        Me.lblZTMietsatz.Text = "Mietsatz [EUR/MAS] :"
        Me.lblZTMietsatz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSoKo
        '
        Me.lblSoKo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoKo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSoKo.Location = New System.Drawing.Point(8, 34)
        Me.lblSoKo.Name = "lblSoKo"
        Me.lblSoKo.Size = New System.Drawing.Size(140, 21)
        Me.lblSoKo.TabIndex = 96
        Me.lblSoKo.Text = "sonst. Kosten insg. [EUR] :"
        Me.lblSoKo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpLeistung
        '
        Me.grpLeistung.Controls.Add(Me.ucbAnzahl)
        Me.grpLeistung.Controls.Add(Me.lblAnzahl)
        Me.grpLeistung.Controls.Add(Me.uneMS)
        Me.grpLeistung.Controls.Add(Me.lblMS)
        Me.grpLeistung.Controls.Add(Me.lblArbeiter)
        Me.grpLeistung.Controls.Add(Me.ucbLEH)
        Me.grpLeistung.Controls.Add(Me.nudLZuAb)
        Me.grpLeistung.Controls.Add(Me.lblLEH)
        Me.grpLeistung.Controls.Add(Me.lblLZuAb)
        Me.grpLeistung.Controls.Add(Me.ucbArbeiter)
        Me.grpLeistung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLeistung.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpLeistung.Location = New System.Drawing.Point(6, 63)
        Me.grpLeistung.Name = "grpLeistung"
        Me.grpLeistung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpLeistung.Size = New System.Drawing.Size(454, 86)
        Me.grpLeistung.TabIndex = 116
        Me.grpLeistung.TabStop = False
        Me.grpLeistung.Text = "Leistung/Zeitbedarf "
        '
        'ucbAnzahl
        '
        Appearance103.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbAnzahl.Appearance = Appearance103
        Me.ucbAnzahl.CheckedListSettings.CheckStateMember = ""
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbAnzahl.DisplayLayout.Appearance = Appearance104
        UltraGridColumn96.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn96.Header.VisiblePosition = 0
        UltraGridColumn96.Width = 66
        UltraGridColumn97.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance105.TextHAlignAsString = "Right"
        UltraGridColumn97.CellAppearance = Appearance105
        UltraGridColumn97.Header.VisiblePosition = 1
        UltraGridColumn97.Width = 69
        UltraGridColumn98.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance106.TextHAlignAsString = "Right"
        UltraGridColumn98.CellAppearance = Appearance106
        UltraGridColumn98.Header.VisiblePosition = 2
        UltraGridColumn98.Width = 71
        UltraGridColumn99.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance107.TextHAlignAsString = "Right"
        UltraGridColumn99.CellAppearance = Appearance107
        UltraGridColumn99.Header.VisiblePosition = 4
        UltraGridColumn99.Width = 138
        UltraGridColumn100.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance108.TextHAlignAsString = "Right"
        UltraGridColumn100.CellAppearance = Appearance108
        UltraGridColumn100.Header.VisiblePosition = 5
        UltraGridColumn100.Hidden = True
        UltraGridColumn100.Width = 82
        UltraGridColumn101.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance109.TextHAlignAsString = "Right"
        UltraGridColumn101.CellAppearance = Appearance109
        UltraGridColumn101.Header.VisiblePosition = 6
        UltraGridColumn101.Hidden = True
        UltraGridColumn101.Width = 85
        UltraGridColumn102.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn102.Header.VisiblePosition = 3
        UltraGridColumn102.Hidden = True
        UltraGridColumn103.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn103.Header.VisiblePosition = 7
        UltraGridBand17.Columns.AddRange(New Object() {UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn101, UltraGridColumn102, UltraGridColumn103})
        Me.ucbAnzahl.DisplayLayout.BandsSerializer.Add(UltraGridBand17)
        Me.ucbAnzahl.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbAnzahl.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance110.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance110.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance110.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbAnzahl.DisplayLayout.GroupByBox.Appearance = Appearance110
        Appearance111.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbAnzahl.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance111
        Me.ucbAnzahl.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance112.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance112.BackColor2 = System.Drawing.SystemColors.Control
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbAnzahl.DisplayLayout.GroupByBox.PromptAppearance = Appearance112
        Me.ucbAnzahl.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbAnzahl.DisplayLayout.MaxRowScrollRegions = 1
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbAnzahl.DisplayLayout.Override.ActiveCellAppearance = Appearance113
        Appearance114.BackColor = System.Drawing.SystemColors.Highlight
        Appearance114.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbAnzahl.DisplayLayout.Override.ActiveRowAppearance = Appearance114
        Me.ucbAnzahl.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbAnzahl.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Me.ucbAnzahl.DisplayLayout.Override.CardAreaAppearance = Appearance115
        Appearance116.BorderColor = System.Drawing.Color.Silver
        Appearance116.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbAnzahl.DisplayLayout.Override.CellAppearance = Appearance116
        Me.ucbAnzahl.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbAnzahl.DisplayLayout.Override.CellPadding = 0
        Appearance117.BackColor = System.Drawing.SystemColors.Control
        Appearance117.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance117.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance117.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbAnzahl.DisplayLayout.Override.GroupByRowAppearance = Appearance117
        Appearance118.TextHAlignAsString = "Left"
        Me.ucbAnzahl.DisplayLayout.Override.HeaderAppearance = Appearance118
        Me.ucbAnzahl.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbAnzahl.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance119.BackColor = System.Drawing.SystemColors.Window
        Appearance119.BorderColor = System.Drawing.Color.Silver
        Me.ucbAnzahl.DisplayLayout.Override.RowAppearance = Appearance119
        Me.ucbAnzahl.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance120.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbAnzahl.DisplayLayout.Override.TemplateAddRowAppearance = Appearance120
        Me.ucbAnzahl.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbAnzahl.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbAnzahl.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbAnzahl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbAnzahl.Location = New System.Drawing.Point(126, 57)
        Me.ucbAnzahl.Name = "ucbAnzahl"
        Me.ucbAnzahl.Size = New System.Drawing.Size(64, 23)
        Me.ucbAnzahl.SyncWithCurrencyManager = True
        Me.ucbAnzahl.TabIndex = 120
        '
        'lblAnzahl
        '
        Me.lblAnzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnzahl.Location = New System.Drawing.Point(9, 59)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Size = New System.Drawing.Size(106, 21)
        Me.lblAnzahl.TabIndex = 119
        Me.lblAnzahl.Text = "Leistung Betrag :"
        Me.lblAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneMS
        '
        Me.uneMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneMS.Location = New System.Drawing.Point(397, 38)
        Me.uneMS.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneMS.MaskInput = "nnn.nn"
        Me.uneMS.Name = "uneMS"
        Me.uneMS.NullText = "0"
        Me.uneMS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.uneMS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneMS.Size = New System.Drawing.Size(51, 21)
        Me.uneMS.TabIndex = 118
        '
        'lblMS
        '
        Me.lblMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMS.Location = New System.Drawing.Point(301, 39)
        Me.lblMS.Name = "lblMS"
        Me.lblMS.Size = New System.Drawing.Size(45, 21)
        Me.lblMS.TabIndex = 117
        Me.lblMS.Text = "MS :"
        Me.lblMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArbeiter
        '
        Me.lblArbeiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArbeiter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArbeiter.Location = New System.Drawing.Point(11, 37)
        Me.lblArbeiter.Name = "lblArbeiter"
        Me.lblArbeiter.Size = New System.Drawing.Size(110, 21)
        Me.lblArbeiter.TabIndex = 115
        Me.lblArbeiter.Text = "Arbeiter :"
        Me.lblArbeiter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbLEH
        '
        Appearance121.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLEH.Appearance = Appearance121
        Me.ucbLEH.CheckedListSettings.CheckStateMember = ""
        Appearance122.BackColor = System.Drawing.SystemColors.Window
        Appearance122.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLEH.DisplayLayout.Appearance = Appearance122
        UltraGridColumn104.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn104.Header.VisiblePosition = 3
        UltraGridColumn104.Width = 101
        UltraGridColumn105.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn105.Header.VisiblePosition = 0
        UltraGridColumn105.Width = 64
        UltraGridColumn106.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn106.Header.VisiblePosition = 2
        UltraGridColumn106.Width = 74
        UltraGridColumn107.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn107.Header.VisiblePosition = 1
        UltraGridColumn107.Width = 128
        UltraGridBand18.Columns.AddRange(New Object() {UltraGridColumn104, UltraGridColumn105, UltraGridColumn106, UltraGridColumn107})
        Me.ucbLEH.DisplayLayout.BandsSerializer.Add(UltraGridBand18)
        Me.ucbLEH.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLEH.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance123.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance123.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance123.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLEH.DisplayLayout.GroupByBox.Appearance = Appearance123
        Appearance124.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLEH.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance124
        Me.ucbLEH.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance125.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance125.BackColor2 = System.Drawing.SystemColors.Control
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance125.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLEH.DisplayLayout.GroupByBox.PromptAppearance = Appearance125
        Me.ucbLEH.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLEH.DisplayLayout.MaxRowScrollRegions = 1
        Appearance126.BackColor = System.Drawing.SystemColors.Window
        Appearance126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLEH.DisplayLayout.Override.ActiveCellAppearance = Appearance126
        Appearance127.BackColor = System.Drawing.SystemColors.Highlight
        Appearance127.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLEH.DisplayLayout.Override.ActiveRowAppearance = Appearance127
        Me.ucbLEH.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLEH.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance128.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLEH.DisplayLayout.Override.CardAreaAppearance = Appearance128
        Appearance129.BorderColor = System.Drawing.Color.Silver
        Appearance129.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLEH.DisplayLayout.Override.CellAppearance = Appearance129
        Me.ucbLEH.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLEH.DisplayLayout.Override.CellPadding = 0
        Appearance130.BackColor = System.Drawing.SystemColors.Control
        Appearance130.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance130.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance130.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLEH.DisplayLayout.Override.GroupByRowAppearance = Appearance130
        Appearance131.TextHAlignAsString = "Left"
        Me.ucbLEH.DisplayLayout.Override.HeaderAppearance = Appearance131
        Me.ucbLEH.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLEH.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance132.BackColor = System.Drawing.SystemColors.Window
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Me.ucbLEH.DisplayLayout.Override.RowAppearance = Appearance132
        Me.ucbLEH.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance133.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLEH.DisplayLayout.Override.TemplateAddRowAppearance = Appearance133
        Me.ucbLEH.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLEH.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLEH.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLEH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLEH.Location = New System.Drawing.Point(126, 13)
        Me.ucbLEH.Name = "ucbLEH"
        Me.ucbLEH.Size = New System.Drawing.Size(170, 23)
        Me.ucbLEH.SyncWithCurrencyManager = True
        Me.ucbLEH.TabIndex = 104
        '
        'nudLZuAb
        '
        Me.nudLZuAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLZuAb.Location = New System.Drawing.Point(397, 62)
        Me.nudLZuAb.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLZuAb.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nudLZuAb.Name = "nudLZuAb"
        Me.nudLZuAb.Size = New System.Drawing.Size(51, 20)
        Me.nudLZuAb.TabIndex = 103
        Me.nudLZuAb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudLZuAb.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblLEH
        '
        Me.lblLEH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLEH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLEH.Location = New System.Drawing.Point(10, 16)
        Me.lblLEH.Name = "lblLEH"
        Me.lblLEH.Size = New System.Drawing.Size(111, 21)
        Me.lblLEH.TabIndex = 98
        Me.lblLEH.Text = "Einheit :"
        Me.lblLEH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLZuAb
        '
        Me.lblLZuAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLZuAb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLZuAb.Location = New System.Drawing.Point(301, 60)
        Me.lblLZuAb.Name = "lblLZuAb"
        Me.lblLZuAb.Size = New System.Drawing.Size(96, 21)
        Me.lblLZuAb.TabIndex = 96
        Me.lblLZuAb.Text = "Zu-/Abschlag [%] :"
        Me.lblLZuAb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbArbeiter
        '
        Appearance134.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbArbeiter.Appearance = Appearance134
        Me.ucbArbeiter.CheckedListSettings.CheckStateMember = ""
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbArbeiter.DisplayLayout.Appearance = Appearance135
        UltraGridColumn108.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn108.Header.VisiblePosition = 0
        UltraGridColumn108.Width = 66
        UltraGridColumn109.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance136.TextHAlignAsString = "Right"
        UltraGridColumn109.CellAppearance = Appearance136
        UltraGridColumn109.Header.VisiblePosition = 1
        UltraGridColumn109.Width = 69
        UltraGridColumn110.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance137.TextHAlignAsString = "Right"
        UltraGridColumn110.CellAppearance = Appearance137
        UltraGridColumn110.Header.VisiblePosition = 2
        UltraGridColumn110.Width = 71
        UltraGridColumn111.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance138.TextHAlignAsString = "Right"
        UltraGridColumn111.CellAppearance = Appearance138
        UltraGridColumn111.Header.VisiblePosition = 4
        UltraGridColumn111.Hidden = True
        UltraGridColumn111.Width = 138
        UltraGridColumn112.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance139.TextHAlignAsString = "Right"
        UltraGridColumn112.CellAppearance = Appearance139
        UltraGridColumn112.Header.VisiblePosition = 5
        UltraGridColumn112.Width = 82
        UltraGridColumn113.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance140.TextHAlignAsString = "Right"
        UltraGridColumn113.CellAppearance = Appearance140
        UltraGridColumn113.Header.VisiblePosition = 6
        UltraGridColumn113.Width = 85
        UltraGridColumn114.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn114.Header.VisiblePosition = 3
        UltraGridColumn114.Hidden = True
        UltraGridColumn115.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn115.Header.VisiblePosition = 7
        UltraGridBand19.Columns.AddRange(New Object() {UltraGridColumn108, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114, UltraGridColumn115})
        Me.ucbArbeiter.DisplayLayout.BandsSerializer.Add(UltraGridBand19)
        Me.ucbArbeiter.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbArbeiter.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance141.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance141.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance141.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbArbeiter.DisplayLayout.GroupByBox.Appearance = Appearance141
        Appearance142.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbArbeiter.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance142
        Me.ucbArbeiter.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance143.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance143.BackColor2 = System.Drawing.SystemColors.Control
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance143.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbArbeiter.DisplayLayout.GroupByBox.PromptAppearance = Appearance143
        Me.ucbArbeiter.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbArbeiter.DisplayLayout.MaxRowScrollRegions = 1
        Appearance144.BackColor = System.Drawing.SystemColors.Window
        Appearance144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbArbeiter.DisplayLayout.Override.ActiveCellAppearance = Appearance144
        Appearance145.BackColor = System.Drawing.SystemColors.Highlight
        Appearance145.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbArbeiter.DisplayLayout.Override.ActiveRowAppearance = Appearance145
        Me.ucbArbeiter.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbArbeiter.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance146.BackColor = System.Drawing.SystemColors.Window
        Me.ucbArbeiter.DisplayLayout.Override.CardAreaAppearance = Appearance146
        Appearance147.BorderColor = System.Drawing.Color.Silver
        Appearance147.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbArbeiter.DisplayLayout.Override.CellAppearance = Appearance147
        Me.ucbArbeiter.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbArbeiter.DisplayLayout.Override.CellPadding = 0
        Appearance148.BackColor = System.Drawing.SystemColors.Control
        Appearance148.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance148.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance148.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance148.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbArbeiter.DisplayLayout.Override.GroupByRowAppearance = Appearance148
        Appearance149.TextHAlignAsString = "Left"
        Me.ucbArbeiter.DisplayLayout.Override.HeaderAppearance = Appearance149
        Me.ucbArbeiter.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbArbeiter.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance150.BackColor = System.Drawing.SystemColors.Window
        Appearance150.BorderColor = System.Drawing.Color.Silver
        Me.ucbArbeiter.DisplayLayout.Override.RowAppearance = Appearance150
        Me.ucbArbeiter.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance151.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbArbeiter.DisplayLayout.Override.TemplateAddRowAppearance = Appearance151
        Me.ucbArbeiter.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbArbeiter.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbArbeiter.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbArbeiter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbArbeiter.Location = New System.Drawing.Point(126, 36)
        Me.ucbArbeiter.Name = "ucbArbeiter"
        Me.ucbArbeiter.Size = New System.Drawing.Size(64, 23)
        Me.ucbArbeiter.SyncWithCurrencyManager = True
        Me.ucbArbeiter.TabIndex = 121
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
        Appearance152.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLZ.Appearance = Appearance152
        Me.ucbLZ.CheckedListSettings.CheckStateMember = ""
        Appearance153.BackColor = System.Drawing.SystemColors.Window
        Appearance153.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLZ.DisplayLayout.Appearance = Appearance153
        UltraGridColumn116.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn116.Header.VisiblePosition = 0
        UltraGridColumn116.Width = 62
        UltraGridColumn117.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn117.Header.VisiblePosition = 7
        UltraGridColumn117.Width = 78
        UltraGridColumn118.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn118.Header.VisiblePosition = 1
        UltraGridColumn118.Width = 184
        UltraGridColumn119.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn119.Header.VisiblePosition = 8
        UltraGridColumn119.Width = 98
        UltraGridColumn120.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn120.Header.VisiblePosition = 3
        UltraGridColumn120.Hidden = True
        UltraGridColumn120.Width = 99
        UltraGridColumn121.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn121.Header.VisiblePosition = 4
        UltraGridColumn121.Width = 106
        UltraGridColumn122.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn122.Header.VisiblePosition = 6
        UltraGridColumn122.Hidden = True
        UltraGridColumn122.Width = 81
        UltraGridColumn123.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn123.Header.VisiblePosition = 2
        UltraGridColumn123.Width = 117
        UltraGridColumn124.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn124.Header.VisiblePosition = 9
        UltraGridColumn124.Width = 184
        UltraGridColumn125.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn125.Header.VisiblePosition = 5
        UltraGridColumn125.Hidden = True
        UltraGridColumn126.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn126.Header.VisiblePosition = 10
        UltraGridColumn126.Width = 144
        UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121, UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126})
        Me.ucbLZ.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Me.ucbLZ.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLZ.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance154.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance154.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance154.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLZ.DisplayLayout.GroupByBox.Appearance = Appearance154
        Appearance155.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLZ.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance155
        Me.ucbLZ.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance156.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance156.BackColor2 = System.Drawing.SystemColors.Control
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance156.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLZ.DisplayLayout.GroupByBox.PromptAppearance = Appearance156
        Me.ucbLZ.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLZ.DisplayLayout.MaxRowScrollRegions = 1
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Appearance157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLZ.DisplayLayout.Override.ActiveCellAppearance = Appearance157
        Appearance158.BackColor = System.Drawing.SystemColors.Highlight
        Appearance158.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLZ.DisplayLayout.Override.ActiveRowAppearance = Appearance158
        Me.ucbLZ.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLZ.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    End Sub

#End Region

End Class
