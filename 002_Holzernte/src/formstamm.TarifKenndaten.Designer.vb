Partial Class formstamm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifSeillinie", -1)
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tarif")
        Dim Appearance449 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance450 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance451 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance452 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance453 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance454 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance455 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance456 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance457 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance458 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance459 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance460 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance461 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6Lohnform", -1)
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDLohn")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lohnform")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance462 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance463 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance464 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance465 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance466 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance467 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance468 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance469 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance470 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance471 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance472 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance473 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance474 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6Einsatzart", -1)
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einsatzart")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance475 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance476 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance477 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance478 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance479 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance480 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance481 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance482 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance483 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance484 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance485 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance486 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance487 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Teilarbeit", -1)
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilarbeit")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Motormanuell")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EST")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Energieholz")
        Dim Appearance488 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance489 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance490 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance491 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance492 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance493 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance494 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance495 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance496 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance497 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance498 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance499 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance500 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6Begrenzungsart", -1)
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBGArt")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Begrenzungsart")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance501 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.nudaSaft.Size = New System.Drawing.Size(42, 20)
        Me.nudaSaft.TabIndex = 116
        Me.nudaSaft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblaSaft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaSaft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblaSaft.Location = New System.Drawing.Point(8, 49)
        Me.lblaSaft.Name = "lblaSaft"
        Me.lblaSaft.Size = New System.Drawing.Size(111, 21)
        Me.lblaSaft.TabIndex = 117
        Me.lblaSaft.Text = "Anteil außer Saft [%] :"
        Me.lblaSaft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.nudImSaft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudImSaft.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudImSaft.Location = New System.Drawing.Point(125, 31)
        Me.nudImSaft.Name = "nudImSaft"
        Me.nudImSaft.Size = New System.Drawing.Size(42, 20)
        Me.nudImSaft.TabIndex = 114
        Me.nudImSaft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblImSaft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImSaft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblImSaft.Location = New System.Drawing.Point(8, 29)
        Me.lblImSaft.Name = "lblImSaft"
        Me.lblImSaft.Size = New System.Drawing.Size(102, 21)
        Me.lblImSaft.TabIndex = 115
        Me.lblImSaft.Text = "Anteil im Saft [%] :"
        Me.lblImSaft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblabKlasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblabKlasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblabKlasse.Location = New System.Drawing.Point(8, 10)
        Me.lblabKlasse.Name = "lblabKlasse"
        Me.lblabKlasse.Size = New System.Drawing.Size(82, 21)
        Me.lblabKlasse.TabIndex = 42
        Me.lblabKlasse.Text = "ab Klasse :"
        Me.lblabKlasse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVorliefentfIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorliefentfIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVorliefentfIS.Location = New System.Drawing.Point(8, 34)
        Me.lblVorliefentfIS.Name = "lblVorliefentfIS"
        Me.lblVorliefentfIS.Size = New System.Drawing.Size(102, 21)
        Me.lblVorliefentfIS.TabIndex = 114
        Me.lblVorliefentfIS.Text = "Vorlieferentf. IS [m] :"
        Me.lblVorliefentfIS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVorliefentfIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorliefentfIL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVorliefentfIL.Location = New System.Drawing.Point(8, 15)
        Me.lblVorliefentfIL.Name = "lblVorliefentfIL"
        Me.lblVorliefentfIL.Size = New System.Drawing.Size(102, 21)
        Me.lblVorliefentfIL.TabIndex = 42
        Me.lblVorliefentfIL.Text = "Vorlieferentf. IL [m] :"
        Me.lblVorliefentfIL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'grpZuAb
        Me.grpZuAb.Controls.Add(Me.nudStammhp)
        Me.grpZuAb.Controls.Add(Me.uneZuAbA)
        Me.grpZuAb.Controls.Add(Me.lblStammhp)
        Me.grpZuAb.Controls.Add(Me.lblZuAbA)
        Me.grpZuAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpZuAb.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpZuAb.Location = New System.Drawing.Point(233, 152)
        Me.grpZuAb.Name = "grpZuAb"
        Me.grpZuAb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpZuAb.Size = New System.Drawing.Size(231, 93)
        Me.grpZuAb.TabIndex = 75
        Me.grpZuAb.TabStop = False
        Me.grpZuAb.Text = "Zu-/Abschläge"
        'nudStammhp
        Me.nudStammhp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStammhp.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudStammhp.Location = New System.Drawing.Point(157, 34)
        Me.nudStammhp.Name = "nudStammhp"
        Me.nudStammhp.Size = New System.Drawing.Size(64, 20)
        Me.nudStammhp.TabIndex = 113
        Me.nudStammhp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'uneZuAbA
        Me.uneZuAbA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneZuAbA.Location = New System.Drawing.Point(157, 12)
        Me.uneZuAbA.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneZuAbA.MaskInput = "nnn.nn"
        Me.uneZuAbA.Name = "uneZuAbA"
        Me.uneZuAbA.NullText = "0"
        Me.uneZuAbA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.uneZuAbA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneZuAbA.Size = New System.Drawing.Size(64, 21)
        Me.uneZuAbA.TabIndex = 102
        'lblStammhp
        Me.lblStammhp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStammhp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStammhp.Location = New System.Drawing.Point(8, 32)
        Me.lblStammhp.Name = "lblStammhp"
        Me.lblStammhp.Size = New System.Drawing.Size(91, 21)
        Me.lblStammhp.TabIndex = 98
        Me.lblStammhp.Text = "Stammholz [%] :"
        Me.lblStammhp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblZuAbA
        Me.lblZuAbA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZuAbA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZuAbA.Location = New System.Drawing.Point(6, 13)
        Me.lblZuAbA.Name = "lblZuAbA"
        Me.lblZuAbA.Size = New System.Drawing.Size(145, 21)
        Me.lblZuAbA.TabIndex = 42
        Me.lblZuAbA.Text = "Zu-/Abschlag A  [%] :"
        Me.lblZuAbA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'grpTarif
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
        'ucbTarif
        Appearance47.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbTarif.Appearance = Appearance47
        Me.ucbTarif.CheckedListSettings.CheckStateMember = ""
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbTarif.DisplayLayout.Appearance = Appearance48
        UltraGridColumn49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn49.Header.VisiblePosition = 0
        UltraGridColumn49.Width = 47
        UltraGridColumn50.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn50.Header.VisiblePosition = 1
        UltraGridColumn50.Width = 282
        UltraGridBand9.Columns.AddRange(New Object() {UltraGridColumn49, UltraGridColumn50})
        Me.ucbTarif.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.ucbTarif.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbTarif.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance449.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance449.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance449.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance449.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTarif.DisplayLayout.GroupByBox.Appearance = Appearance449
        Appearance450.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTarif.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance450
        Me.ucbTarif.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance451.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance451.BackColor2 = System.Drawing.SystemColors.Control
        Appearance451.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance451.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTarif.DisplayLayout.GroupByBox.PromptAppearance = Appearance451
        Me.ucbTarif.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbTarif.DisplayLayout.MaxRowScrollRegions = 1
        Appearance452.BackColor = System.Drawing.SystemColors.Window
        Appearance452.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbTarif.DisplayLayout.Override.ActiveCellAppearance = Appearance452
        Appearance453.BackColor = System.Drawing.SystemColors.Highlight
        Appearance453.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbTarif.DisplayLayout.Override.ActiveRowAppearance = Appearance453
        Me.ucbTarif.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbTarif.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance454.BackColor = System.Drawing.SystemColors.Window
        Me.ucbTarif.DisplayLayout.Override.CardAreaAppearance = Appearance454
        Appearance455.BorderColor = System.Drawing.Color.Silver
        Appearance455.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbTarif.DisplayLayout.Override.CellAppearance = Appearance455
        Me.ucbTarif.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbTarif.DisplayLayout.Override.CellPadding = 0
        Appearance456.BackColor = System.Drawing.SystemColors.Control
        Appearance456.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance456.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance456.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance456.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTarif.DisplayLayout.Override.GroupByRowAppearance = Appearance456
        Appearance457.TextHAlignAsString = "Left"
        Me.ucbTarif.DisplayLayout.Override.HeaderAppearance = Appearance457
        Me.ucbTarif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbTarif.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance458.BackColor = System.Drawing.SystemColors.Window
        Appearance458.BorderColor = System.Drawing.Color.Silver
        Me.ucbTarif.DisplayLayout.Override.RowAppearance = Appearance458
        Me.ucbTarif.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance459.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbTarif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance459
        Me.ucbTarif.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbTarif.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbTarif.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbTarif.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbTarif.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbTarif.Location = New System.Drawing.Point(53, 7)
        Me.ucbTarif.Name = "ucbTarif"
        Me.ucbTarif.Size = New System.Drawing.Size(231, 23)
        Me.ucbTarif.SyncWithCurrencyManager = True
        Me.ucbTarif.TabIndex = 158
        'nudEntf
        Me.nudEntf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudEntf.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudEntf.Location = New System.Drawing.Point(567, 8)
        Me.nudEntf.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudEntf.Name = "nudEntf"
        Me.nudEntf.Size = New System.Drawing.Size(64, 20)
        Me.nudEntf.TabIndex = 157
        Me.nudEntf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblEntf
        Me.lblEntf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntf.Location = New System.Drawing.Point(482, 9)
        Me.lblEntf.Name = "lblEntf"
        Me.lblEntf.Size = New System.Drawing.Size(86, 21)
        Me.lblEntf.TabIndex = 156
        Me.lblEntf.Text = "Entfernung [m] :"
        Me.lblEntf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'nudSeilKorr
        Me.nudSeilKorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSeilKorr.Location = New System.Drawing.Point(415, 9)
        Me.nudSeilKorr.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudSeilKorr.Name = "nudSeilKorr"
        Me.nudSeilKorr.Size = New System.Drawing.Size(40, 20)
        Me.nudSeilKorr.TabIndex = 155
        Me.nudSeilKorr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSeilKorr
        Me.lblSeilKorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeilKorr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeilKorr.Location = New System.Drawing.Point(290, 9)
        Me.lblSeilKorr.Name = "lblSeilKorr"
        Me.lblSeilKorr.Size = New System.Drawing.Size(133, 21)
        Me.lblSeilKorr.TabIndex = 154
        Me.lblSeilKorr.Text = "Schlepper-Korr.-Faktor] :"
        Me.lblSeilKorr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblTarif
        Me.lblTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarif.Location = New System.Drawing.Point(12, 9)
        Me.lblTarif.Name = "lblTarif"
        Me.lblTarif.Size = New System.Drawing.Size(45, 21)
        Me.lblTarif.TabIndex = 153
        Me.lblTarif.Text = "Tarif:"
        Me.lblTarif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'grpArbVerf
        Me.grpArbVerf.Controls.Add(Me.cbSW)
        Me.grpArbVerf.Controls.Add(Me.lblLohnform)
        Me.grpArbVerf.Controls.Add(Me.ucbLohnform)
        Me.grpArbVerf.Controls.Add(Me.lblEinsatz)
        Me.grpArbVerf.Controls.Add(Me.ucbEinsatz)
        Me.grpArbVerf.Controls.Add(Me.lblDefArb)
        Me.grpArbVerf.Controls.Add(Me.lblArbID)
        Me.grpArbVerf.Controls.Add(Me.lblArbIDt)
        Me.grpArbVerf.Controls.Add(Me.ucbTA)
        Me.grpArbVerf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpArbVerf.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpArbVerf.Location = New System.Drawing.Point(2, 309)
        Me.grpArbVerf.Name = "grpArbVerf"
        Me.grpArbVerf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpArbVerf.Size = New System.Drawing.Size(310, 125)
        Me.grpArbVerf.TabIndex = 150
        Me.grpArbVerf.TabStop = False
        Me.grpArbVerf.Text = "Kenndaten zur Teilarbeit"
        'cbSW
        Me.cbSW.AutoSize = True
        Me.cbSW.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSW.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.cbSW.Location = New System.Drawing.Point(204, 17)
        Me.cbSW.Name = "cbSW"
        Me.cbSW.Size = New System.Drawing.Size(90, 17)
        Me.cbSW.TabIndex = 101
        Me.cbSW.Text = "Selbstwerber "
        Me.cbSW.UseVisualStyleBackColor = True
        'lblLohnform
        Me.lblLohnform.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLohnform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLohnform.Location = New System.Drawing.Point(8, 94)
        Me.lblLohnform.Name = "lblLohnform"
        Me.lblLohnform.Size = New System.Drawing.Size(80, 21)
        Me.lblLohnform.TabIndex = 100
        Me.lblLohnform.Text = "Lohnform :"
        Me.lblLohnform.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ucbLohnform
        Appearance460.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLohnform.Appearance = Appearance460
        Me.ucbLohnform.CheckedListSettings.CheckStateMember = ""
        Appearance461.BackColor = System.Drawing.SystemColors.Window
        Appearance461.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLohnform.DisplayLayout.Appearance = Appearance461
        UltraGridColumn51.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn51.Header.VisiblePosition = 0
        UltraGridColumn51.Width = 55
        UltraGridColumn52.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn52.Header.VisiblePosition = 1
        UltraGridColumn52.Width = 165
        UltraGridColumn53.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn53.Header.VisiblePosition = 2
        UltraGridColumn53.Width = 66
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn51, UltraGridColumn52, UltraGridColumn53})
        Me.ucbLohnform.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.ucbLohnform.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLohnform.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance462.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance462.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance462.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance462.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohnform.DisplayLayout.GroupByBox.Appearance = Appearance462
        Appearance463.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohnform.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance463
        Me.ucbLohnform.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance464.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance464.BackColor2 = System.Drawing.SystemColors.Control
        Appearance464.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance464.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohnform.DisplayLayout.GroupByBox.PromptAppearance = Appearance464
        Me.ucbLohnform.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLohnform.DisplayLayout.MaxRowScrollRegions = 1
        Appearance465.BackColor = System.Drawing.SystemColors.Window
        Appearance465.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLohnform.DisplayLayout.Override.ActiveCellAppearance = Appearance465
        Appearance466.BackColor = System.Drawing.SystemColors.Highlight
        Appearance466.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLohnform.DisplayLayout.Override.ActiveRowAppearance = Appearance466
        Me.ucbLohnform.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLohnform.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance467.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLohnform.DisplayLayout.Override.CardAreaAppearance = Appearance467
        Appearance468.BorderColor = System.Drawing.Color.Silver
        Appearance468.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLohnform.DisplayLayout.Override.CellAppearance = Appearance468
        Me.ucbLohnform.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLohnform.DisplayLayout.Override.CellPadding = 0
        Appearance469.BackColor = System.Drawing.SystemColors.Control
        Appearance469.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance469.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance469.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance469.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohnform.DisplayLayout.Override.GroupByRowAppearance = Appearance469
        Appearance470.TextHAlignAsString = "Left"
        Me.ucbLohnform.DisplayLayout.Override.HeaderAppearance = Appearance470
        Me.ucbLohnform.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLohnform.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance471.BackColor = System.Drawing.SystemColors.Window
        Appearance471.BorderColor = System.Drawing.Color.Silver
        Me.ucbLohnform.DisplayLayout.Override.RowAppearance = Appearance471
        Me.ucbLohnform.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance472.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLohnform.DisplayLayout.Override.TemplateAddRowAppearance = Appearance472
        Me.ucbLohnform.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLohnform.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLohnform.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLohnform.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbLohnform.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLohnform.Location = New System.Drawing.Point(94, 93)
        Me.ucbLohnform.Name = "ucbLohnform"
        Me.ucbLohnform.Size = New System.Drawing.Size(201, 23)
        Me.ucbLohnform.SyncWithCurrencyManager = True
        Me.ucbLohnform.TabIndex = 99
        'lblEinsatz
        Me.lblEinsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinsatz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinsatz.Location = New System.Drawing.Point(8, 68)
        Me.lblEinsatz.Name = "lblEinsatz"
        Me.lblEinsatz.Size = New System.Drawing.Size(80, 21)
        Me.lblEinsatz.TabIndex = 98
        Me.lblEinsatz.Text = "Einsatz Art:"
        Me.lblEinsatz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ucbEinsatz
        Appearance473.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbEinsatz.Appearance = Appearance473
        Me.ucbEinsatz.CheckedListSettings.CheckStateMember = ""
        Appearance474.BackColor = System.Drawing.SystemColors.Window
        Appearance474.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbEinsatz.DisplayLayout.Appearance = Appearance474
        UltraGridColumn54.Header.VisiblePosition = 0
        UltraGridColumn55.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn55.Header.VisiblePosition = 1
        UltraGridColumn55.Width = 176
        UltraGridColumn56.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn56.Header.VisiblePosition = 2
        UltraGridColumn56.Width = 63
        UltraGridBand11.Columns.AddRange(New Object() {UltraGridColumn54, UltraGridColumn55, UltraGridColumn56})
        Me.ucbEinsatz.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.ucbEinsatz.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbEinsatz.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance475.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance475.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance475.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance475.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbEinsatz.DisplayLayout.GroupByBox.Appearance = Appearance475
        Appearance476.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbEinsatz.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance476
        Me.ucbEinsatz.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance477.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance477.BackColor2 = System.Drawing.SystemColors.Control
        Appearance477.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance477.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbEinsatz.DisplayLayout.GroupByBox.PromptAppearance = Appearance477
        Me.ucbEinsatz.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbEinsatz.DisplayLayout.MaxRowScrollRegions = 1
        Appearance478.BackColor = System.Drawing.SystemColors.Window
        Appearance478.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbEinsatz.DisplayLayout.Override.ActiveCellAppearance = Appearance478
        Appearance479.BackColor = System.Drawing.SystemColors.Highlight
        Appearance479.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbEinsatz.DisplayLayout.Override.ActiveRowAppearance = Appearance479
        Me.ucbEinsatz.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbEinsatz.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance480.BackColor = System.Drawing.SystemColors.Window
        Me.ucbEinsatz.DisplayLayout.Override.CardAreaAppearance = Appearance480
        Appearance481.BorderColor = System.Drawing.Color.Silver
        Appearance481.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbEinsatz.DisplayLayout.Override.CellAppearance = Appearance481
        Me.ucbEinsatz.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbEinsatz.DisplayLayout.Override.CellPadding = 0
        Appearance482.BackColor = System.Drawing.SystemColors.Control
        Appearance482.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance482.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance482.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance482.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbEinsatz.DisplayLayout.Override.GroupByRowAppearance = Appearance482
        Appearance483.TextHAlignAsString = "Left"
        Me.ucbEinsatz.DisplayLayout.Override.HeaderAppearance = Appearance483
        Me.ucbEinsatz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbEinsatz.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance484.BackColor = System.Drawing.SystemColors.Window
        Appearance484.BorderColor = System.Drawing.Color.Silver
        Me.ucbEinsatz.DisplayLayout.Override.RowAppearance = Appearance484
        Me.ucbEinsatz.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance485.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbEinsatz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance485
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
        'lblDefArb
        Me.lblDefArb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefArb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefArb.Location = New System.Drawing.Point(8, 42)
        Me.lblDefArb.Name = "lblDefArb"
        Me.lblDefArb.Size = New System.Drawing.Size(80, 21)
        Me.lblDefArb.TabIndex = 96
        Me.lblDefArb.Text = "Teilarbeit Art:"
        Me.lblDefArb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblArbID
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
        'lblArbIDt
        Me.lblArbIDt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArbIDt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArbIDt.Location = New System.Drawing.Point(8, 16)
        Me.lblArbIDt.Name = "lblArbIDt"
        Me.lblArbIDt.Size = New System.Drawing.Size(80, 21)
        Me.lblArbIDt.TabIndex = 42
        Me.lblArbIDt.Text = "Teilarbeit Nr.:"
        Me.lblArbIDt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ucbTA
        Appearance486.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbTA.Appearance = Appearance486
        Me.ucbTA.CheckedListSettings.CheckStateMember = ""
        Appearance487.BackColor = System.Drawing.SystemColors.Window
        Appearance487.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbTA.DisplayLayout.Appearance = Appearance487
        UltraGridColumn57.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn57.Header.VisiblePosition = 0
        UltraGridColumn58.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn58.Header.VisiblePosition = 1
        UltraGridColumn58.Width = 279
        UltraGridColumn59.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn59.Header.VisiblePosition = 2
        UltraGridColumn59.Width = 88
        UltraGridColumn60.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn60.Header.VisiblePosition = 3
        UltraGridColumn60.Hidden = True
        UltraGridColumn61.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn61.Header.VisiblePosition = 4
        UltraGridColumn61.Hidden = True
        UltraGridColumn62.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn62.Header.VisiblePosition = 5
        UltraGridColumn62.Hidden = True
        UltraGridColumn63.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn63.Header.VisiblePosition = 6
        UltraGridColumn63.Hidden = True
        UltraGridColumn64.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn64.Header.VisiblePosition = 7
        UltraGridColumn64.Hidden = True
        UltraGridBand12.Columns.AddRange(New Object() {UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64})
        Me.ucbTA.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.ucbTA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbTA.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance488.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance488.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance488.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance488.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTA.DisplayLayout.GroupByBox.Appearance = Appearance488
        Appearance489.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTA.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance489
        Me.ucbTA.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance490.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance490.BackColor2 = System.Drawing.SystemColors.Control
        Appearance490.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance490.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbTA.DisplayLayout.GroupByBox.PromptAppearance = Appearance490
        Me.ucbTA.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbTA.DisplayLayout.MaxRowScrollRegions = 1
        Appearance491.BackColor = System.Drawing.SystemColors.Window
        Appearance491.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbTA.DisplayLayout.Override.ActiveCellAppearance = Appearance491
        Appearance492.BackColor = System.Drawing.SystemColors.Highlight
        Appearance492.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbTA.DisplayLayout.Override.ActiveRowAppearance = Appearance492
        Me.ucbTA.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbTA.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance493.BackColor = System.Drawing.SystemColors.Window
        Me.ucbTA.DisplayLayout.Override.CardAreaAppearance = Appearance493
        Appearance494.BorderColor = System.Drawing.Color.Silver
        Appearance494.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbTA.DisplayLayout.Override.CellAppearance = Appearance494
        Me.ucbTA.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbTA.DisplayLayout.Override.CellPadding = 0
        Appearance495.BackColor = System.Drawing.SystemColors.Control
        Appearance495.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance495.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance495.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance495.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbTA.DisplayLayout.Override.GroupByRowAppearance = Appearance495
        Appearance496.TextHAlignAsString = "Left"
        Me.ucbTA.DisplayLayout.Override.HeaderAppearance = Appearance496
        Me.ucbTA.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbTA.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance497.BackColor = System.Drawing.SystemColors.Window
        Appearance497.BorderColor = System.Drawing.Color.Silver
        Me.ucbTA.DisplayLayout.Override.RowAppearance = Appearance497
        Me.ucbTA.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance498.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbTA.DisplayLayout.Override.TemplateAddRowAppearance = Appearance498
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
        'grpUmfang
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
        Me.grpUmfang.Location = New System.Drawing.Point(2, 439)
        Me.grpUmfang.Name = "grpUmfang"
        Me.grpUmfang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpUmfang.Size = New System.Drawing.Size(310, 97)
        Me.grpUmfang.TabIndex = 153
        Me.grpUmfang.TabStop = False
        Me.grpUmfang.Text = "Umfang/Begrenzung der Teilarbeit"
        'nudBHD
        Me.nudBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBHD.Location = New System.Drawing.Point(213, 41)
        Me.nudBHD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudBHD.Name = "nudBHD"
        Me.nudBHD.Size = New System.Drawing.Size(64, 20)
        Me.nudBHD.TabIndex = 121
        Me.nudBHD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudBHD.Value = New Decimal(New Integer() {7, 0, 0, 0})
        'lblProzent
        Me.lblProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProzent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProzent.Location = New System.Drawing.Point(164, 15)
        Me.lblProzent.Name = "lblProzent"
        Me.lblProzent.Size = New System.Drawing.Size(24, 21)
        Me.lblProzent.TabIndex = 120
        Me.lblProzent.Text = "%"
        Me.lblProzent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ucbBegr
        Appearance499.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBegr.Appearance = Appearance499
        Me.ucbBegr.CheckedListSettings.CheckStateMember = ""
        Appearance500.BackColor = System.Drawing.SystemColors.Window
        Appearance500.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbBegr.DisplayLayout.Appearance = Appearance500
        UltraGridColumn65.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn65.Header.VisiblePosition = 0
        UltraGridColumn65.Width = 56
        UltraGridColumn66.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn66.Header.VisiblePosition = 1
        UltraGridColumn66.Width = 171
        UltraGridColumn67.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn67.Header.VisiblePosition = 2
        UltraGridColumn67.Width = 63
        UltraGridBand13.Columns.AddRange(New Object() {UltraGridColumn65, UltraGridColumn66, UltraGridColumn67})
        Me.ucbBegr.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.ucbBegr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbBegr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance501.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance501.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance501.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance501.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBegr.DisplayLayout.GroupByBox.Appearance = Appearance501
    End Sub

End Class
