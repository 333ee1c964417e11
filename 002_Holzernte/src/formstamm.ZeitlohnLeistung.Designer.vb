Imports libHESchaft

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
		Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand17 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Maschine", -1)
		Dim UltraGridColumn174 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
		Dim UltraGridColumn175 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
		Dim UltraGridColumn176 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
		Dim UltraGridColumn177 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
		Dim UltraGridColumn178 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
		Dim UltraGridColumn179 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
		Dim UltraGridColumn180 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
		Dim UltraGridColumn181 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
		Dim UltraGridColumn182 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
		Dim UltraGridColumn183 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
		Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand18 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifZeitWertAusw", -1)
		Dim UltraGridColumn184 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
		Dim UltraGridColumn185 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugVon")
		Dim UltraGridColumn186 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugBis")
		Dim UltraGridColumn187 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertLeistungMaschine")
		Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn188 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertArbeiter")
		Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertMSaege")
		Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn190 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
		Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FosrtamtName")
		Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand19 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifZeitWertAusw", -1)
		Dim UltraGridColumn192 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
		Dim UltraGridColumn193 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugVon")
		Dim UltraGridColumn194 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugBis")
		Dim UltraGridColumn195 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertLeistungMaschine")
		Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn196 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertArbeiter")
		Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn197 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WertMSaege")
		Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn198 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
		Dim UltraGridColumn199 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Forstamtname")
		Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6EinheitZeit", -1)
		Dim UltraGridColumn200 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeitPK")
		Dim UltraGridColumn201 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMotormanuell")
		Dim UltraGridColumn202 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeit")
		Dim UltraGridColumn203 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Leistung")
		Dim UltraGridColumn204 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
		Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.uddTarifStueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.uddTarifStueck.Location = New System.Drawing.Point(470, 168)
		Me.uddTarifStueck.Name = "uddTarifStueck"
		Me.uddTarifStueck.Size = New System.Drawing.Size(224, 152)
		Me.uddTarifStueck.TabIndex = 190
		Me.uddTarifStueck.Visible = False
		Appearance127.BackColor = System.Drawing.SystemColors.Window
		Appearance127.BorderColor = System.Drawing.Color.Silver
		Me.uddTarifZeit.DisplayLayout.Appearance = Appearance127
		Me.uddTarifZeit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.uddTarifZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.uddTarifZeit.Location = New System.Drawing.Point(554, 181)
		Me.uddTarifZeit.Name = "uddTarifZeit"
		Me.uddTarifZeit.Size = New System.Drawing.Size(224, 152)
		Me.uddTarifZeit.TabIndex = 189
		Me.uddTarifZeit.Visible = False
		'
		'grpZeitlohn
		'
		Me.grpZeitlohn.Controls.Add(Me.grpSachMan)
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
		Me.grpZeitlohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpZeitlohn.ForeColor = System.Drawing.SystemColors.Highlight
		Me.grpZeitlohn.Location = New System.Drawing.Point(318, 309)
		Me.grpZeitlohn.Name = "grpZeitlohn"
		Me.grpZeitlohn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpZeitlohn.Size = New System.Drawing.Size(643, 250)
		Me.grpZeitlohn.TabIndex = 160
		Me.grpZeitlohn.TabStop = False
		Me.grpZeitlohn.Text = "Vereinbarung / Zeitlohn"
		'
		'grpSachMan
		'
		Me.grpSachMan.Controls.Add(Me.uneMSSatz)
		Me.grpSachMan.Controls.Add(Me.uneWZGFakt)
		Me.grpSachMan.Controls.Add(Me.lblWZGeldfakt)
		Me.grpSachMan.Controls.Add(Me.Label4)
		Me.grpSachMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpSachMan.ForeColor = System.Drawing.SystemColors.Highlight
		Me.grpSachMan.Location = New System.Drawing.Point(236, 156)
		Me.grpSachMan.Name = "grpSachMan"
		Me.grpSachMan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpSachMan.Size = New System.Drawing.Size(230, 62)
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
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 13)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(117, 21)
		Me.Label4.TabIndex = 107
		Me.Label4.Text = "MS-Satz [EUR/h] :"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'grpSachMot
		'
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
		'ucbZTMietsatz
		'
		Appearance9.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ucbZTMietsatz.Appearance = Appearance9
		Me.ucbZTMietsatz.CheckedListSettings.CheckStateMember = ""
		Appearance131.BackColor = System.Drawing.SystemColors.Window
		Appearance131.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.ucbZTMietsatz.DisplayLayout.Appearance = Appearance131
		UltraGridColumn174.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn174.Header.VisiblePosition = 0
		UltraGridColumn174.Width = 60
		UltraGridColumn175.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn175.Header.VisiblePosition = 1
		UltraGridColumn176.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn176.Header.VisiblePosition = 2
		UltraGridColumn176.Width = 166
		UltraGridColumn177.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn177.Header.VisiblePosition = 3
		UltraGridColumn177.Width = 74
		UltraGridColumn178.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn178.Header.VisiblePosition = 4
		UltraGridColumn178.Hidden = True
		UltraGridColumn179.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn179.Header.VisiblePosition = 5
		UltraGridColumn179.Hidden = True
		UltraGridColumn180.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn180.Header.VisiblePosition = 6
		UltraGridColumn180.Hidden = True
		UltraGridColumn181.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn181.Header.VisiblePosition = 7
		UltraGridColumn181.Hidden = True
		UltraGridColumn182.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn182.Header.VisiblePosition = 8
		UltraGridColumn182.Hidden = True
		UltraGridColumn183.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn183.Header.VisiblePosition = 9
		UltraGridColumn183.Width = 74
		UltraGridBand17.Columns.AddRange(New Object() {UltraGridColumn174, UltraGridColumn175, UltraGridColumn176, UltraGridColumn177, UltraGridColumn178, UltraGridColumn179, UltraGridColumn180, UltraGridColumn181, UltraGridColumn182, UltraGridColumn183})
		Me.ucbZTMietsatz.DisplayLayout.BandsSerializer.Add(UltraGridBand17)
		Me.ucbZTMietsatz.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ucbZTMietsatz.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance132.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance132.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbZTMietsatz.DisplayLayout.GroupByBox.Appearance = Appearance132
		Appearance133.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbZTMietsatz.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance133
		Me.ucbZTMietsatz.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance134.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance134.BackColor2 = System.Drawing.SystemColors.Control
		Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance134.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbZTMietsatz.DisplayLayout.GroupByBox.PromptAppearance = Appearance134
		Me.ucbZTMietsatz.DisplayLayout.MaxColScrollRegions = 1
		Me.ucbZTMietsatz.DisplayLayout.MaxRowScrollRegions = 1
		Appearance135.BackColor = System.Drawing.SystemColors.Window
		Appearance135.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ucbZTMietsatz.DisplayLayout.Override.ActiveCellAppearance = Appearance135
		Appearance136.BackColor = System.Drawing.SystemColors.Highlight
		Appearance136.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.ucbZTMietsatz.DisplayLayout.Override.ActiveRowAppearance = Appearance136
		Me.ucbZTMietsatz.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ucbZTMietsatz.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance137.BackColor = System.Drawing.SystemColors.Window
		Me.ucbZTMietsatz.DisplayLayout.Override.CardAreaAppearance = Appearance137
		Appearance138.BorderColor = System.Drawing.Color.Silver
		Appearance138.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ucbZTMietsatz.DisplayLayout.Override.CellAppearance = Appearance138
		Me.ucbZTMietsatz.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Me.ucbZTMietsatz.DisplayLayout.Override.CellPadding = 0
		Appearance139.BackColor = System.Drawing.SystemColors.Control
		Appearance139.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance139.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance139.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbZTMietsatz.DisplayLayout.Override.GroupByRowAppearance = Appearance139
		Appearance140.TextHAlignAsString = "Left"
		Me.ucbZTMietsatz.DisplayLayout.Override.HeaderAppearance = Appearance140
		Me.ucbZTMietsatz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ucbZTMietsatz.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance141.BackColor = System.Drawing.SystemColors.Window
		Appearance141.BorderColor = System.Drawing.Color.Silver
		Me.ucbZTMietsatz.DisplayLayout.Override.RowAppearance = Appearance141
		Me.ucbZTMietsatz.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance142.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ucbZTMietsatz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance142
		Me.ucbZTMietsatz.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ucbZTMietsatz.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ucbZTMietsatz.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ucbZTMietsatz.Enabled = False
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
		Me.grpLeistung.Controls.Add(Me.uneMS)
		Me.grpLeistung.Controls.Add(Me.lblMS)
		Me.grpLeistung.Controls.Add(Me.lblArbeiter)
		Me.grpLeistung.Controls.Add(Me.ucbArbeiter)
		Me.grpLeistung.Controls.Add(Me.lblAnzahl)
		Me.grpLeistung.Controls.Add(Me.ucbLEH)
		Me.grpLeistung.Controls.Add(Me.nudLZuAb)
		Me.grpLeistung.Controls.Add(Me.lblLEH)
		Me.grpLeistung.Controls.Add(Me.lblLZuAb)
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
		Appearance143.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ucbAnzahl.Appearance = Appearance143
		Me.ucbAnzahl.CheckedListSettings.CheckStateMember = ""
		Appearance144.BackColor = System.Drawing.SystemColors.Window
		Appearance144.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.ucbAnzahl.DisplayLayout.Appearance = Appearance144
		UltraGridColumn184.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn184.Header.VisiblePosition = 0
		UltraGridColumn184.Width = 66
		UltraGridColumn185.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn185.Header.VisiblePosition = 1
		UltraGridColumn185.Width = 69
		UltraGridColumn186.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn186.Header.VisiblePosition = 2
		UltraGridColumn186.Width = 71
		UltraGridColumn187.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		Appearance146.TextHAlignAsString = "Right"
		UltraGridColumn187.CellAppearance = Appearance146
		UltraGridColumn187.Header.VisiblePosition = 3
		UltraGridColumn187.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
		UltraGridColumn187.Width = 138
		UltraGridColumn188.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		Appearance147.TextHAlignAsString = "Right"
		UltraGridColumn188.CellAppearance = Appearance147
		UltraGridColumn188.Header.VisiblePosition = 4
		UltraGridColumn188.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
		UltraGridColumn188.Width = 82
		UltraGridColumn189.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		Appearance148.TextHAlignAsString = "Right"
		UltraGridColumn189.CellAppearance = Appearance148
		UltraGridColumn189.Header.VisiblePosition = 5
		UltraGridColumn189.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
		UltraGridColumn189.Width = 85
		UltraGridColumn190.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn190.Header.VisiblePosition = 6
		UltraGridColumn190.Hidden = True
		UltraGridColumn191.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn191.Header.VisiblePosition = 7
		UltraGridColumn191.Width = 148
		UltraGridBand18.Columns.AddRange(New Object() {UltraGridColumn184, UltraGridColumn185, UltraGridColumn186, UltraGridColumn187, UltraGridColumn188, UltraGridColumn189, UltraGridColumn190, UltraGridColumn191})
		Me.ucbAnzahl.DisplayLayout.BandsSerializer.Add(UltraGridBand18)
		Me.ucbAnzahl.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ucbAnzahl.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance149.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance149.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance149.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance149.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbAnzahl.DisplayLayout.GroupByBox.Appearance = Appearance149
		Appearance150.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbAnzahl.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance150
		Me.ucbAnzahl.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance151.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance151.BackColor2 = System.Drawing.SystemColors.Control
		Appearance151.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance151.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbAnzahl.DisplayLayout.GroupByBox.PromptAppearance = Appearance151
		Me.ucbAnzahl.DisplayLayout.MaxColScrollRegions = 1
		Me.ucbAnzahl.DisplayLayout.MaxRowScrollRegions = 1
		Appearance152.BackColor = System.Drawing.SystemColors.Window
		Appearance152.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ucbAnzahl.DisplayLayout.Override.ActiveCellAppearance = Appearance152
		Appearance153.BackColor = System.Drawing.SystemColors.Highlight
		Appearance153.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.ucbAnzahl.DisplayLayout.Override.ActiveRowAppearance = Appearance153
		Me.ucbAnzahl.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ucbAnzahl.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance154.BackColor = System.Drawing.SystemColors.Window
		Me.ucbAnzahl.DisplayLayout.Override.CardAreaAppearance = Appearance154
		Appearance155.BorderColor = System.Drawing.Color.Silver
		Appearance155.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ucbAnzahl.DisplayLayout.Override.CellAppearance = Appearance155
		Me.ucbAnzahl.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Me.ucbAnzahl.DisplayLayout.Override.CellPadding = 0
		Appearance156.BackColor = System.Drawing.SystemColors.Control
		Appearance156.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance156.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance156.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbAnzahl.DisplayLayout.Override.GroupByRowAppearance = Appearance156
		Appearance157.TextHAlignAsString = "Left"
		Me.ucbAnzahl.DisplayLayout.Override.HeaderAppearance = Appearance157
		Me.ucbAnzahl.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ucbAnzahl.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance158.BackColor = System.Drawing.SystemColors.Window
		Appearance158.BorderColor = System.Drawing.Color.Silver
		Me.ucbAnzahl.DisplayLayout.Override.RowAppearance = Appearance158
		Me.ucbAnzahl.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance159.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ucbAnzahl.DisplayLayout.Override.TemplateAddRowAppearance = Appearance159
		Me.ucbAnzahl.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ucbAnzahl.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ucbAnzahl.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ucbAnzahl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucbAnzahl.Location = New System.Drawing.Point(125, 61)
		Me.ucbAnzahl.Name = "ucbAnzahl"
		Me.ucbAnzahl.Size = New System.Drawing.Size(64, 23)
		Me.ucbAnzahl.SyncWithCurrencyManager = True
		Me.ucbAnzahl.TabIndex = 120
		'
		'uneMS
		'
		Me.uneMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.uneMS.Location = New System.Drawing.Point(397, 37)
		Me.uneMS.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
		Me.uneMS.MaskInput = "nnn.nn"
		Me.uneMS.Name = "uneMS"
		Me.uneMS.NullText = "0"
		Me.uneMS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
		Me.uneMS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.uneMS.Size = New System.Drawing.Size(51, 21)
		Me.uneMS.TabIndex = 118
		'
		'lblMS
		'
		Me.lblMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMS.Location = New System.Drawing.Point(301, 37)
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
		Me.lblArbeiter.Location = New System.Drawing.Point(9, 37)
		Me.lblArbeiter.Name = "lblArbeiter"
		Me.lblArbeiter.Size = New System.Drawing.Size(96, 21)
		Me.lblArbeiter.TabIndex = 115
		Me.lblArbeiter.Text = "Arbeiter :"
		Me.lblArbeiter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ucbArbeiter
		'
		Appearance160.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ucbArbeiter.Appearance = Appearance160
		Me.ucbArbeiter.CheckedListSettings.CheckStateMember = ""
		Appearance161.BackColor = System.Drawing.SystemColors.Window
		Appearance161.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.ucbArbeiter.DisplayLayout.Appearance = Appearance161
		UltraGridColumn192.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn192.Header.VisiblePosition = 0
		UltraGridColumn192.Width = 63
		UltraGridColumn193.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn193.Header.VisiblePosition = 1
		UltraGridColumn193.Width = 68
		UltraGridColumn194.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn194.Header.VisiblePosition = 2
		UltraGridColumn194.Width = 63
		UltraGridColumn195.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		Appearance162.TextHAlignAsString = "Right"
		UltraGridColumn195.CellAppearance = Appearance162
		UltraGridColumn195.Header.VisiblePosition = 3
		UltraGridColumn195.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
		UltraGridColumn195.Width = 133
		UltraGridColumn196.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		Appearance163.TextHAlignAsString = "Right"
		UltraGridColumn196.CellAppearance = Appearance163
		UltraGridColumn196.Header.VisiblePosition = 4
		UltraGridColumn196.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
		UltraGridColumn196.Width = 79
		UltraGridColumn197.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		Appearance164.TextHAlignAsString = "Right"
		UltraGridColumn197.CellAppearance = Appearance164
		UltraGridColumn197.Header.VisiblePosition = 5
		UltraGridColumn197.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
		UltraGridColumn197.Width = 100
		UltraGridColumn198.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn198.Header.VisiblePosition = 6
		UltraGridColumn198.Hidden = True
		UltraGridColumn199.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn199.Header.VisiblePosition = 7
		UltraGridColumn199.Width = 164
		UltraGridBand19.Columns.AddRange(New Object() {UltraGridColumn192, UltraGridColumn193, UltraGridColumn194, UltraGridColumn195, UltraGridColumn196, UltraGridColumn197, UltraGridColumn198, UltraGridColumn199})
		Me.ucbArbeiter.DisplayLayout.BandsSerializer.Add(UltraGridBand19)
		Me.ucbArbeiter.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ucbArbeiter.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance165.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance165.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance165.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance165.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbArbeiter.DisplayLayout.GroupByBox.Appearance = Appearance165
		Appearance166.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbArbeiter.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance166
		Me.ucbArbeiter.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance167.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance167.BackColor2 = System.Drawing.SystemColors.Control
		Appearance167.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance167.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbArbeiter.DisplayLayout.GroupByBox.PromptAppearance = Appearance167
		Me.ucbArbeiter.DisplayLayout.MaxColScrollRegions = 1
		Me.ucbArbeiter.DisplayLayout.MaxRowScrollRegions = 1
		Appearance168.BackColor = System.Drawing.SystemColors.Window
		Appearance168.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ucbArbeiter.DisplayLayout.Override.ActiveCellAppearance = Appearance168
		Appearance169.BackColor = System.Drawing.SystemColors.Highlight
		Appearance169.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.ucbArbeiter.DisplayLayout.Override.ActiveRowAppearance = Appearance169
		Me.ucbArbeiter.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ucbArbeiter.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance170.BackColor = System.Drawing.SystemColors.Window
		Me.ucbArbeiter.DisplayLayout.Override.CardAreaAppearance = Appearance170
		Appearance171.BorderColor = System.Drawing.Color.Silver
		Appearance171.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ucbArbeiter.DisplayLayout.Override.CellAppearance = Appearance171
		Me.ucbArbeiter.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Me.ucbArbeiter.DisplayLayout.Override.CellPadding = 0
		Appearance172.BackColor = System.Drawing.SystemColors.Control
		Appearance172.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance172.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance172.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance172.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbArbeiter.DisplayLayout.Override.GroupByRowAppearance = Appearance172
		Appearance173.TextHAlignAsString = "Left"
		Me.ucbArbeiter.DisplayLayout.Override.HeaderAppearance = Appearance173
		Me.ucbArbeiter.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ucbArbeiter.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance174.BackColor = System.Drawing.SystemColors.Window
		Appearance174.BorderColor = System.Drawing.Color.Silver
		Me.ucbArbeiter.DisplayLayout.Override.RowAppearance = Appearance174
		Me.ucbArbeiter.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance175.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ucbArbeiter.DisplayLayout.Override.TemplateAddRowAppearance = Appearance175
		Me.ucbArbeiter.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ucbArbeiter.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ucbArbeiter.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ucbArbeiter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucbArbeiter.Location = New System.Drawing.Point(125, 37)
		Me.ucbArbeiter.Name = "ucbArbeiter"
		Me.ucbArbeiter.Size = New System.Drawing.Size(64, 23)
		Me.ucbArbeiter.SyncWithCurrencyManager = True
		Me.ucbArbeiter.TabIndex = 114
		'
		'lblAnzahl
		'
		Me.lblAnzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAnzahl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAnzahl.Location = New System.Drawing.Point(8, 58)
		Me.lblAnzahl.Name = "lblAnzahl"
		Me.lblAnzahl.Size = New System.Drawing.Size(117, 21)
		Me.lblAnzahl.TabIndex = 113
		Me.lblAnzahl.Text = "Leistungswert :"
		Me.lblAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ucbLEH
		'
		Appearance176.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ucbLEH.Appearance = Appearance176
		Me.ucbLEH.CheckedListSettings.CheckStateMember = ""
		Appearance177.BackColor = System.Drawing.SystemColors.Window
		Appearance177.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.ucbLEH.DisplayLayout.Appearance = Appearance177
		UltraGridColumn200.Header.VisiblePosition = 0
		UltraGridColumn201.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn201.Header.VisiblePosition = 1
		UltraGridColumn201.Width = 98
		UltraGridColumn202.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn202.Header.VisiblePosition = 2
		UltraGridColumn202.Hidden = True
		UltraGridColumn202.Width = 64
		UltraGridColumn203.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn203.Header.VisiblePosition = 3
		UltraGridColumn203.Width = 125
		UltraGridColumn204.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
		UltraGridColumn204.Header.VisiblePosition = 4
		UltraGridColumn204.Width = 128
		UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn200, UltraGridColumn201, UltraGridColumn202, UltraGridColumn203, UltraGridColumn204})
		Me.ucbLEH.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
		Me.ucbLEH.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ucbLEH.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance178.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance178.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance178.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance178.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbLEH.DisplayLayout.GroupByBox.Appearance = Appearance178
		Appearance179.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbLEH.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance179
		Me.ucbLEH.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance180.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance180.BackColor2 = System.Drawing.SystemColors.Control
		Appearance180.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance180.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ucbLEH.DisplayLayout.GroupByBox.PromptAppearance = Appearance180
		Me.ucbLEH.DisplayLayout.MaxColScrollRegions = 1
		Me.ucbLEH.DisplayLayout.MaxRowScrollRegions = 1
		Appearance181.BackColor = System.Drawing.SystemColors.Window
		Appearance181.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ucbLEH.DisplayLayout.Override.ActiveCellAppearance = Appearance181
		Appearance182.BackColor = System.Drawing.SystemColors.Highlight
		Appearance182.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.ucbLEH.DisplayLayout.Override.ActiveRowAppearance = Appearance182
		Me.ucbLEH.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ucbLEH.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance183.BackColor = System.Drawing.SystemColors.Window
		Me.ucbLEH.DisplayLayout.Override.CardAreaAppearance = Appearance183
		Appearance184.BorderColor = System.Drawing.Color.Silver
		Appearance184.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ucbLEH.DisplayLayout.Override.CellAppearance = Appearance184
		Me.ucbLEH.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Me.ucbLEH.DisplayLayout.Override.CellPadding = 0
		Appearance185.BackColor = System.Drawing.SystemColors.Control
		Appearance185.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance185.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance185.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance185.BorderColor = System.Drawing.SystemColors.Window
		Me.ucbLEH.DisplayLayout.Override.GroupByRowAppearance = Appearance185
		Appearance186.TextHAlignAsString = "Left"
		Me.ucbLEH.DisplayLayout.Override.HeaderAppearance = Appearance186
		Me.ucbLEH.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ucbLEH.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance187.BackColor = System.Drawing.SystemColors.Window
		Appearance187.BorderColor = System.Drawing.Color.Silver
		Me.ucbLEH.DisplayLayout.Override.RowAppearance = Appearance187
		Me.ucbLEH.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance188.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ucbLEH.DisplayLayout.Override.TemplateAddRowAppearance = Appearance188
		Me.ucbLEH.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ucbLEH.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ucbLEH.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ucbLEH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ucbLEH.Location = New System.Drawing.Point(125, 12)
		Me.ucbLEH.Name = "ucbLEH"
		Me.ucbLEH.Size = New System.Drawing.Size(170, 23)
		Me.ucbLEH.SyncWithCurrencyManager = True
		Me.ucbLEH.TabIndex = 104
		'
		'nudLZuAb
		'
		Me.nudLZuAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudLZuAb.Location = New System.Drawing.Point(397, 58)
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
		Me.lblLEH.Location = New System.Drawing.Point(8, 14)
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
		Me.lblLZuAb.Location = New System.Drawing.Point(301, 58)
	End Sub

#End Region

End Class
