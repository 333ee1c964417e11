Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart27()
        Dim Def1TarifStueck_DisplayLayout As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifStueck", -1)
        Dim UltraGridColumn382 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn383 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn384 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TarifName")
        Dim UltraGridColumn385 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitBezugID")
        Dim UltraGridColumn386 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BezugEinheit")
        Dim UltraGridColumn387 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitStueckID")
        Dim UltraGridColumn388 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StEinheit")
        Dim UltraGridColumn389 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt")
        Dim UltraGridColumn390 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt_pz")
        Dim Appearance338 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn391 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim UltraGridColumn392 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn393 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim Appearance339 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance340 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance341 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance342 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance343 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Def1Maschine_DisplayLayout As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Maschine", -1)
        Dim UltraGridColumn394 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMasch")
        Dim UltraGridColumn395 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn396 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaschName")
        Dim UltraGridColumn397 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietsatz")
        Dim Appearance352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn398 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaellenAufarbeiten")
        Dim UltraGridColumn399 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ruecken")
        Dim UltraGridColumn400 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrinden")
        Dim UltraGridColumn401 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Regie")
        Dim UltraGridColumn402 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim UltraGridColumn403 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance365 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DefM6EinheitZeit_DisplayLayout As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6EinheitZeit", -1)
        Dim UltraGridColumn404 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeitPK")
        Dim UltraGridColumn405 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMotormanuell")
        Dim UltraGridColumn406 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHZeit")
        Dim UltraGridColumn407 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Leistung")
        Dim UltraGridColumn408 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim Appearance366 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance367 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance368 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance369 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance370 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance371 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance372 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance374 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DefM6Lohnform_DisplayLayout As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6Lohnform", -1)
        Dim UltraGridColumn409 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDLohn")
        Dim UltraGridColumn410 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lohnform")
        Dim UltraGridColumn411 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance375 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance376 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance377 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance378 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance379 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance380 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance381 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance386 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance387 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DefM6Einsatzart_DisplayLayout As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6Einsatzart", -1)
        Dim UltraGridColumn412 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn413 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einsatzart")
        Dim UltraGridColumn414 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance388 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance389 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance390 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance391 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn382.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn382.Header.VisiblePosition = 0
        UltraGridColumn382.Width = 67
        UltraGridColumn383.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn383.Header.VisiblePosition = 8
        UltraGridColumn383.Width = 60
        UltraGridColumn384.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn384.Header.VisiblePosition = 1
        UltraGridColumn384.Width = 192
        UltraGridColumn385.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn385.Header.VisiblePosition = 2
        UltraGridColumn385.Hidden = True
        UltraGridColumn386.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn386.Header.VisiblePosition = 5
        UltraGridColumn386.Width = 128
        UltraGridColumn387.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn387.Header.VisiblePosition = 6
        UltraGridColumn387.Hidden = True
        UltraGridColumn387.Width = 100
        UltraGridColumn388.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn388.Header.VisiblePosition = 7
        UltraGridColumn388.Width = 98
        UltraGridColumn389.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn389.Header.VisiblePosition = 3
        UltraGridColumn389.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn389.Width = 51
        UltraGridColumn390.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance338.TextHAlignAsString = "Right"
        UltraGridColumn390.CellAppearance = Appearance338
        UltraGridColumn390.Header.VisiblePosition = 4
        UltraGridColumn390.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn390.Width = 67
        UltraGridColumn391.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn391.Header.VisiblePosition = 9
        UltraGridColumn391.Width = 167
        UltraGridColumn392.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn392.Header.VisiblePosition = 10
        UltraGridColumn392.Hidden = True
        UltraGridColumn392.Width = 77
        UltraGridColumn393.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn393.Header.VisiblePosition = 11
        Def1TarifStueck_DisplayLayout.Columns.AddRange(New Object() {UltraGridColumn382, UltraGridColumn383, UltraGridColumn384, UltraGridColumn385, UltraGridColumn386, UltraGridColumn387, UltraGridColumn388, UltraGridColumn389, UltraGridColumn390, UltraGridColumn391, UltraGridColumn392, UltraGridColumn393})
        Me.ucbStTarif.DisplayLayout.BandsSerializer.Add(Def1TarifStueck_DisplayLayout)
        Me.ucbStTarif.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStTarif.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance339.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance339.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance339.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance339.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStTarif.DisplayLayout.GroupByBox.Appearance = Appearance339
        Appearance340.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStTarif.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance340
        Me.ucbStTarif.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance341.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance341.BackColor2 = System.Drawing.SystemColors.Control
        Appearance341.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance341.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStTarif.DisplayLayout.GroupByBox.PromptAppearance = Appearance341
        Me.ucbStTarif.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStTarif.DisplayLayout.MaxRowScrollRegions = 1
        Appearance342.BackColor = System.Drawing.SystemColors.Window
        Appearance342.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStTarif.DisplayLayout.Override.ActiveCellAppearance = Appearance342
        Appearance343.BackColor = System.Drawing.SystemColors.Highlight
        Appearance343.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStTarif.DisplayLayout.Override.ActiveRowAppearance = Appearance343
        Me.ucbStTarif.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStTarif.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance344.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStTarif.DisplayLayout.Override.CardAreaAppearance = Appearance344
        Appearance345.BorderColor = System.Drawing.Color.Silver
        Appearance345.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStTarif.DisplayLayout.Override.CellAppearance = Appearance345
        Me.ucbStTarif.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStTarif.DisplayLayout.Override.CellPadding = 0
        Appearance346.BackColor = System.Drawing.SystemColors.Control
        Appearance346.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance346.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance346.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance346.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStTarif.DisplayLayout.Override.GroupByRowAppearance = Appearance346
        Appearance347.TextHAlignAsString = "Left"
        Me.ucbStTarif.DisplayLayout.Override.HeaderAppearance = Appearance347
        Me.ucbStTarif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStTarif.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance348.BackColor = System.Drawing.SystemColors.Window
        Appearance348.BorderColor = System.Drawing.Color.Silver
        Me.ucbStTarif.DisplayLayout.Override.RowAppearance = Appearance348
        Me.ucbStTarif.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance349.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStTarif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance349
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
        Appearance350.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbStMasch.Appearance = Appearance350
        Me.ucbStMasch.CheckedListSettings.CheckStateMember = ""
        Appearance351.BackColor = System.Drawing.SystemColors.Window
        Appearance351.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbStMasch.DisplayLayout.Appearance = Appearance351
        UltraGridColumn394.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn394.Header.VisiblePosition = 0
        UltraGridColumn394.Width = 60
        UltraGridColumn395.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn395.Header.VisiblePosition = 8
        UltraGridColumn395.Width = 62
        UltraGridColumn396.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn396.Header.VisiblePosition = 1
        UltraGridColumn396.Width = 203
        UltraGridColumn397.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance352.TextHAlignAsString = "Right"
        UltraGridColumn397.CellAppearance = Appearance352
        UltraGridColumn397.Header.VisiblePosition = 2
        UltraGridColumn397.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn397.Width = 66
        UltraGridColumn398.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn398.Header.VisiblePosition = 3
        UltraGridColumn398.Hidden = True
        UltraGridColumn398.Width = 117
        UltraGridColumn399.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn399.Header.VisiblePosition = 4
        UltraGridColumn399.Hidden = True
        UltraGridColumn399.Width = 63
        UltraGridColumn400.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn400.Header.VisiblePosition = 5
        UltraGridColumn400.Hidden = True
        UltraGridColumn400.Width = 66
        UltraGridColumn401.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn401.Header.VisiblePosition = 6
        UltraGridColumn401.Hidden = True
        UltraGridColumn401.Width = 43
        UltraGridColumn402.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn402.Header.VisiblePosition = 7
        UltraGridColumn402.Hidden = True
        UltraGridColumn402.Width = 85
        UltraGridColumn403.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn403.Header.VisiblePosition = 9
        Def1Maschine_DisplayLayout.Columns.AddRange(New Object() {UltraGridColumn394, UltraGridColumn395, UltraGridColumn396, UltraGridColumn397, UltraGridColumn398, UltraGridColumn399, UltraGridColumn400, UltraGridColumn401, UltraGridColumn402, UltraGridColumn403})
        Me.ucbStMasch.DisplayLayout.BandsSerializer.Add(Def1Maschine_DisplayLayout)
        Me.ucbStMasch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbStMasch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance353.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance353.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance353.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance353.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStMasch.DisplayLayout.GroupByBox.Appearance = Appearance353
        Appearance354.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStMasch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance354
        Me.ucbStMasch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance355.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance355.BackColor2 = System.Drawing.SystemColors.Control
        Appearance355.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance355.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbStMasch.DisplayLayout.GroupByBox.PromptAppearance = Appearance355
        Me.ucbStMasch.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbStMasch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance356.BackColor = System.Drawing.SystemColors.Window
        Appearance356.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbStMasch.DisplayLayout.Override.ActiveCellAppearance = Appearance356
        Appearance357.BackColor = System.Drawing.SystemColors.Highlight
        Appearance357.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbStMasch.DisplayLayout.Override.ActiveRowAppearance = Appearance357
        Me.ucbStMasch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbStMasch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance358.BackColor = System.Drawing.SystemColors.Window
        Me.ucbStMasch.DisplayLayout.Override.CardAreaAppearance = Appearance358
        Appearance359.BorderColor = System.Drawing.Color.Silver
        Appearance359.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbStMasch.DisplayLayout.Override.CellAppearance = Appearance359
        Me.ucbStMasch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbStMasch.DisplayLayout.Override.CellPadding = 0
        Appearance360.BackColor = System.Drawing.SystemColors.Control
        Appearance360.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance360.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance360.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance360.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbStMasch.DisplayLayout.Override.GroupByRowAppearance = Appearance360
        Appearance361.TextHAlignAsString = "Left"
        Me.ucbStMasch.DisplayLayout.Override.HeaderAppearance = Appearance361
        Me.ucbStMasch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbStMasch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance362.BackColor = System.Drawing.SystemColors.Window
        Appearance362.BorderColor = System.Drawing.Color.Silver
        Me.ucbStMasch.DisplayLayout.Override.RowAppearance = Appearance362
        Me.ucbStMasch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance363.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbStMasch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance363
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
        'uddBaAll
        '
        Appearance364.BackColor = System.Drawing.SystemColors.Window
        Appearance364.BorderColor = System.Drawing.Color.Silver
        Me.uddBaAll.DisplayLayout.Appearance = Appearance364
        Me.uddBaAll.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddBaAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddBaAll.Location = New System.Drawing.Point(402, 30)
        Me.uddBaAll.Name = "uddBaAll"
        Me.uddBaAll.Size = New System.Drawing.Size(224, 152)
        Me.uddBaAll.TabIndex = 189
        Me.uddBaAll.Visible = False
        '
        'grpRotte
        '
        Me.grpRotte.Controls.Add(Me.nudGruppe)
        Me.grpRotte.Controls.Add(Me.lblGruppe)
        Me.grpRotte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRotte.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpRotte.Location = New System.Drawing.Point(801, 428)
        Me.grpRotte.Name = "grpRotte"
        Me.grpRotte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpRotte.Size = New System.Drawing.Size(171, 41)
        Me.grpRotte.TabIndex = 185
        Me.grpRotte.TabStop = False
        Me.grpRotte.Text = "für Hiebsdauer [optional]"
        '
        'nudGruppe
        '
        Me.nudGruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGruppe.Location = New System.Drawing.Point(101, 16)
        Me.nudGruppe.Name = "nudGruppe"
        Me.nudGruppe.Size = New System.Drawing.Size(64, 20)
        Me.nudGruppe.TabIndex = 113
        Me.nudGruppe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGruppe
        '
        Me.lblGruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGruppe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGruppe.Location = New System.Drawing.Point(6, 13)
        Me.lblGruppe.Name = "lblGruppe"
        Me.lblGruppe.Size = New System.Drawing.Size(94, 21)
        Me.lblGruppe.TabIndex = 42
        Me.lblGruppe.Text = "Gruppengröße :"
        Me.lblGruppe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uddEinheitZeit
        '
        Appearance365.BackColor = System.Drawing.SystemColors.Window
        Appearance365.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitZeit.DisplayLayout.Appearance = Appearance365
        UltraGridColumn404.Header.VisiblePosition = 0
        UltraGridColumn404.Width = 69
        UltraGridColumn405.Header.VisiblePosition = 1
        UltraGridColumn405.Hidden = True
        UltraGridColumn406.Header.VisiblePosition = 2
        UltraGridColumn406.Hidden = True
        UltraGridColumn407.Header.VisiblePosition = 3
        UltraGridColumn407.Width = 79
        UltraGridColumn408.Header.VisiblePosition = 4
        DefM6EinheitZeit_DisplayLayout.Columns.AddRange(New Object() {UltraGridColumn404, UltraGridColumn405, UltraGridColumn406, UltraGridColumn407, UltraGridColumn408})
        Me.uddEinheitZeit.DisplayLayout.BandsSerializer.Add(DefM6EinheitZeit_DisplayLayout)
        Me.uddEinheitZeit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinheitZeit.Location = New System.Drawing.Point(416, 21)
        Me.uddEinheitZeit.Name = "uddEinheitZeit"
        Me.uddEinheitZeit.Size = New System.Drawing.Size(223, 154)
        Me.uddEinheitZeit.TabIndex = 188
        Me.uddEinheitZeit.Visible = False
        '
        'grpUnternehmer
        '
        Me.grpUnternehmer.Controls.Add(Me.cbUMwSt)
        Me.grpUnternehmer.Controls.Add(Me.uneMWST)
        Me.grpUnternehmer.Controls.Add(Me.nudUZ)
        Me.grpUnternehmer.Controls.Add(Me.lblMwst)
        Me.grpUnternehmer.Controls.Add(Me.lblUZ)
        Me.grpUnternehmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUnternehmer.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpUnternehmer.Location = New System.Drawing.Point(335, 428)
        Me.grpUnternehmer.Name = "grpUnternehmer"
        Me.grpUnternehmer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpUnternehmer.Size = New System.Drawing.Size(460, 41)
        Me.grpUnternehmer.TabIndex = 184
        Me.grpUnternehmer.TabStop = False
        Me.grpUnternehmer.Text = "Zusatzangaben für Unternehmer"
        '
        'cbUMwSt
        '
        Me.cbUMwSt.AutoSize = True
        Me.cbUMwSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUMwSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUMwSt.Location = New System.Drawing.Point(247, 18)
        Me.cbUMwSt.Name = "cbUMwSt"
        Me.cbUMwSt.Size = New System.Drawing.Size(72, 17)
        Me.cbUMwSt.TabIndex = 115
        Me.cbUMwSt.Text = "mit MwSt."
        Me.cbUMwSt.UseVisualStyleBackColor = True
        '
        'uneMWST
        '
        Me.uneMWST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneMWST.Location = New System.Drawing.Point(409, 16)
        Me.uneMWST.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneMWST.MaskInput = "nnn.nn"
        Me.uneMWST.Name = "uneMWST"
        Me.uneMWST.NullText = "0"
        Me.uneMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.uneMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneMWST.Size = New System.Drawing.Size(41, 21)
        Me.uneMWST.TabIndex = 114
        '
        'nudUZ
        '
        Me.nudUZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudUZ.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudUZ.Location = New System.Drawing.Point(160, 17)
        Me.nudUZ.Name = "nudUZ"
        Me.nudUZ.Size = New System.Drawing.Size(64, 20)
        Me.nudUZ.TabIndex = 113
        Me.nudUZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMwst
        '
        Me.lblMwst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMwst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMwst.Location = New System.Drawing.Point(325, 15)
        Me.lblMwst.Name = "lblMwst"
        Me.lblMwst.Size = New System.Drawing.Size(84, 21)
        Me.lblMwst.TabIndex = 98
        Me.lblMwst.Text = " zzgl. Mwst [%] :"
        Me.lblMwst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUZ
        '
        Me.lblUZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUZ.Location = New System.Drawing.Point(16, 15)
        Me.lblUZ.Name = "lblUZ"
        Me.lblUZ.Size = New System.Drawing.Size(143, 21)
        Me.lblUZ.TabIndex = 42
        Me.lblUZ.Text = "Unternehmerzuschlag [%]  :"
        Me.lblUZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uddEinsatzart
        '
        Appearance366.BackColor = System.Drawing.SystemColors.Window
        Appearance366.BorderColor = System.Drawing.Color.Silver
        Me.uddEinsatzart.DisplayLayout.Appearance = Appearance366
        Me.uddEinsatzart.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinsatzart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinsatzart.Location = New System.Drawing.Point(425, 13)
        Me.uddEinsatzart.Name = "uddEinsatzart"
        Me.uddEinsatzart.Size = New System.Drawing.Size(224, 152)
        Me.uddEinsatzart.TabIndex = 184
        Me.uddEinsatzart.Visible = False
        '
        'uddEinheitStueck
        '
        Appearance367.BackColor = System.Drawing.SystemColors.Window
        Appearance367.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitStueck.DisplayLayout.Appearance = Appearance367
        Me.uddEinheitStueck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitStueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinheitStueck.Location = New System.Drawing.Point(649, 88)
        Me.uddEinheitStueck.Name = "uddEinheitStueck"
        Me.uddEinheitStueck.Size = New System.Drawing.Size(224, 152)
        Me.uddEinheitStueck.TabIndex = 186
        Me.uddEinheitStueck.Visible = False
        '
        'uddMwSt
        '
        Appearance368.BackColor = System.Drawing.SystemColors.Window
        Appearance368.BorderColor = System.Drawing.Color.Silver
        Me.uddMwSt.DisplayLayout.Appearance = Appearance368
        Me.uddMwSt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddMwSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddMwSt.Location = New System.Drawing.Point(661, 77)
        Me.uddMwSt.Name = "uddMwSt"
        Me.uddMwSt.Size = New System.Drawing.Size(224, 152)
        Me.uddMwSt.TabIndex = 187
        Me.uddMwSt.Visible = False
        '
        'uddHerkunft
        '
        Appearance369.BackColor = System.Drawing.SystemColors.Window
        Appearance369.BorderColor = System.Drawing.Color.Silver
        Me.uddHerkunft.DisplayLayout.Appearance = Appearance369
        Me.uddHerkunft.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddHerkunft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddHerkunft.Location = New System.Drawing.Point(680, 69)
        Me.uddHerkunft.Name = "uddHerkunft"
        Me.uddHerkunft.Size = New System.Drawing.Size(224, 152)
        Me.uddHerkunft.TabIndex = 179
        Me.uddHerkunft.Visible = False
        '
        'uddBegrenzungsart
        '
        Appearance370.BackColor = System.Drawing.SystemColors.Window
        Appearance370.BorderColor = System.Drawing.Color.Silver
        Me.uddBegrenzungsart.DisplayLayout.Appearance = Appearance370
        Me.uddBegrenzungsart.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddBegrenzungsart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddBegrenzungsart.Location = New System.Drawing.Point(694, 56)
        Me.uddBegrenzungsart.Name = "uddBegrenzungsart"
        Me.uddBegrenzungsart.Size = New System.Drawing.Size(224, 152)
        Me.uddBegrenzungsart.TabIndex = 183
        Me.uddBegrenzungsart.Visible = False
        '
        'uddEinheitBezug
        '
        Appearance371.BackColor = System.Drawing.SystemColors.Window
        Appearance371.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitBezug.DisplayLayout.Appearance = Appearance371
        Me.uddEinheitBezug.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitBezug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEinheitBezug.Location = New System.Drawing.Point(706, 42)
        Me.uddEinheitBezug.Name = "uddEinheitBezug"
        Me.uddEinheitBezug.Size = New System.Drawing.Size(224, 152)
        Me.uddEinheitBezug.TabIndex = 182
        Me.uddEinheitBezug.Visible = False
        '
        'uddTarifSeillinie
        '
        Appearance372.BackColor = System.Drawing.SystemColors.Window
        Appearance372.BorderColor = System.Drawing.Color.Silver
        Me.uddTarifSeillinie.DisplayLayout.Appearance = Appearance372
        Me.uddTarifSeillinie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTarifSeillinie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTarifSeillinie.Location = New System.Drawing.Point(720, 27)
        Me.uddTarifSeillinie.Name = "uddTarifSeillinie"
        Me.uddTarifSeillinie.Size = New System.Drawing.Size(224, 152)
        Me.uddTarifSeillinie.TabIndex = 181
        Me.uddTarifSeillinie.Visible = False
        '
        'grpArbVerf
        '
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
        Me.grpArbVerf.Location = New System.Drawing.Point(6, 176)
        Me.grpArbVerf.Name = "grpArbVerf"
        Me.grpArbVerf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpArbVerf.Size = New System.Drawing.Size(319, 125)
        Me.grpArbVerf.TabIndex = 176
        Me.grpArbVerf.TabStop = False
        Me.grpArbVerf.Text = "Kenndaten zur Teilarbeit"
        '
        'cbSW
        '
        Me.cbSW.AutoSize = True
        Me.cbSW.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSW.Location = New System.Drawing.Point(204, 17)
        Me.cbSW.Name = "cbSW"
        Me.cbSW.Size = New System.Drawing.Size(90, 17)
        Me.cbSW.TabIndex = 101
        Me.cbSW.Text = "Selbstwerber "
        Me.cbSW.UseVisualStyleBackColor = True
        '
        'lblLohnform
        '
        Me.lblLohnform.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLohnform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLohnform.Location = New System.Drawing.Point(8, 94)
        Me.lblLohnform.Name = "lblLohnform"
        Me.lblLohnform.Size = New System.Drawing.Size(80, 21)
        Me.lblLohnform.TabIndex = 100
        Me.lblLohnform.Text = "Lohnform :"
        Me.lblLohnform.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbLohnform
        '
        Appearance373.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLohnform.Appearance = Appearance373
        Me.ucbLohnform.CheckedListSettings.CheckStateMember = ""
        Appearance374.BackColor = System.Drawing.SystemColors.Window
        Appearance374.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLohnform.DisplayLayout.Appearance = Appearance374
        UltraGridColumn409.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn409.Header.VisiblePosition = 0
        UltraGridColumn409.Width = 55
        UltraGridColumn410.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn410.Header.VisiblePosition = 1
        UltraGridColumn410.Width = 165
        UltraGridColumn411.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn411.Header.VisiblePosition = 2
        UltraGridColumn411.Width = 66
        DefM6Lohnform_DisplayLayout.Columns.AddRange(New Object() {UltraGridColumn409, UltraGridColumn410, UltraGridColumn411})
        Me.ucbLohnform.DisplayLayout.BandsSerializer.Add(DefM6Lohnform_DisplayLayout)
        Me.ucbLohnform.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLohnform.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance375.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance375.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance375.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance375.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohnform.DisplayLayout.GroupByBox.Appearance = Appearance375
        Appearance376.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohnform.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance376
        Me.ucbLohnform.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance377.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance377.BackColor2 = System.Drawing.SystemColors.Control
        Appearance377.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance377.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohnform.DisplayLayout.GroupByBox.PromptAppearance = Appearance377
        Me.ucbLohnform.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLohnform.DisplayLayout.MaxRowScrollRegions = 1
        Appearance378.BackColor = System.Drawing.SystemColors.Window
        Appearance378.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLohnform.DisplayLayout.Override.ActiveCellAppearance = Appearance378
        Appearance379.BackColor = System.Drawing.SystemColors.Highlight
        Appearance379.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLohnform.DisplayLayout.Override.ActiveRowAppearance = Appearance379
        Me.ucbLohnform.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLohnform.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance380.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLohnform.DisplayLayout.Override.CardAreaAppearance = Appearance380
        Appearance381.BorderColor = System.Drawing.Color.Silver
        Appearance381.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLohnform.DisplayLayout.Override.CellAppearance = Appearance381
        Me.ucbLohnform.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLohnform.DisplayLayout.Override.CellPadding = 0
        Appearance382.BackColor = System.Drawing.SystemColors.Control
        Appearance382.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance382.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance382.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance382.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohnform.DisplayLayout.Override.GroupByRowAppearance = Appearance382
        Appearance383.TextHAlignAsString = "Left"
        Me.ucbLohnform.DisplayLayout.Override.HeaderAppearance = Appearance383
        Me.ucbLohnform.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLohnform.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance384.BackColor = System.Drawing.SystemColors.Window
        Appearance384.BorderColor = System.Drawing.Color.Silver
        Me.ucbLohnform.DisplayLayout.Override.RowAppearance = Appearance384
        Me.ucbLohnform.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance385.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLohnform.DisplayLayout.Override.TemplateAddRowAppearance = Appearance385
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
        '
        'lblEinsatz
        '
        Me.lblEinsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinsatz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinsatz.Location = New System.Drawing.Point(8, 68)
        Me.lblEinsatz.Name = "lblEinsatz"
        Me.lblEinsatz.Size = New System.Drawing.Size(80, 21)
        Me.lblEinsatz.TabIndex = 98
        Me.lblEinsatz.Text = "Einsatz Art:"
        Me.lblEinsatz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbEinsatz
        '
        Appearance386.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbEinsatz.Appearance = Appearance386
        Me.ucbEinsatz.CheckedListSettings.CheckStateMember = ""
        Appearance387.BackColor = System.Drawing.SystemColors.Window
        Appearance387.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbEinsatz.DisplayLayout.Appearance = Appearance387
        UltraGridColumn412.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn412.Header.VisiblePosition = 0
        UltraGridColumn412.Width = 59
        UltraGridColumn413.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn413.Header.VisiblePosition = 1
        UltraGridColumn413.Width = 176
        UltraGridColumn414.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn414.Header.VisiblePosition = 2
        UltraGridColumn414.Width = 63
        DefM6Einsatzart_DisplayLayout.Columns.AddRange(New Object() {UltraGridColumn412, UltraGridColumn413, UltraGridColumn414})
        Me.ucbEinsatz.DisplayLayout.BandsSerializer.Add(DefM6Einsatzart_DisplayLayout)
        Me.ucbEinsatz.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbEinsatz.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance388.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance388.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance388.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance388.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbEinsatz.DisplayLayout.GroupByBox.Appearance = Appearance388
        Appearance389.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbEinsatz.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance389
        Me.ucbEinsatz.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance390.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance390.BackColor2 = System.Drawing.SystemColors.Control
        Appearance390.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance390.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbEinsatz.DisplayLayout.GroupByBox.PromptAppearance = Appearance390
        Me.ucbEinsatz.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbEinsatz.DisplayLayout.MaxRowScrollRegions = 1
        Appearance391.BackColor = System.Drawing.SystemColors.Window
        Appearance391.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbEinsatz.DisplayLayout.Override.ActiveCellAppearance = Appearance391
    End Sub

End Class
