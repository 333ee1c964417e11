Partial Public Class formVork
    Inherits System.Windows.Forms.Form


<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart19()
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem307 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem308 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem309 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem310 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem311 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem312 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem313 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem314 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem315 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem316 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem317 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem318 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem319 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem320 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem321 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem322 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem323 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem324 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem325 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem326 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem327 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem328 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem329 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem330 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem331 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem332 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem333 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem334 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem335 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem336 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem337 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem338 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM4Rund", -1)
        Dim UltraGridColumn173 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wert")
        Dim Appearance359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance365 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance366 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance367 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance368 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance369 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance370 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance371 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance372 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance374 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance375 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance376 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance377 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance378 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance379 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance380 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance381 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem339 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem340 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem341 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem342 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem343 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem344 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem345 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem346 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem347 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem348 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem349 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem350 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem351 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem352 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem353 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem354 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem355 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem356 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem357 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem358 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem359 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem360 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem361 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem362 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem363 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem364 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem365 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem366 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem367 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem368 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem369 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem370 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem371 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem372 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem373 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem374 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem375 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem376 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem377 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem378 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem379 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem380 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem381 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem382 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem383 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem384 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem385 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem386 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem387 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem388 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem389 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem390 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem391 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem392 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem393 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem394 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem395 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem396 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem397 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem398 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem399 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem400 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem401 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem402 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem403 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem404 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem405 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem406 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem407 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem408 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem409 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem410 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem411 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem412 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem413 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem414 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem415 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem416 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem417 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem418 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem419 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem420 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem421 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem422 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem423 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem424 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem425 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem426 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem427 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem428 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem429 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem430 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem431 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem432 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem433 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem434 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem435 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem436 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem437 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem438 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ucbeLMin.NullText = "0"
        Me.ucbeLMin.Size = New System.Drawing.Size(60, 21)
        Me.ucbeLMin.TabIndex = 21
        Me.ucbeLMin.Text = "0"
        Appearance356.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeLMax.Appearance = Appearance356
        Me.ucbeLMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem307.DataValue = CType(New Decimal(New Integer() {5, 0, 0, 65536}), Object)
        ValueListItem308.DataValue = CType(New Decimal(New Integer() {1, 0, 0, 0}), Object)
        ValueListItem309.DataValue = CType(New Decimal(New Integer() {15, 0, 0, 65536}), Object)
        ValueListItem310.DataValue = CType(New Decimal(New Integer() {2, 0, 0, 0}), Object)
        ValueListItem311.DataValue = CType(New Decimal(New Integer() {25, 0, 0, 65536}), Object)
        ValueListItem312.DataValue = CType(New Decimal(New Integer() {3, 0, 0, 0}), Object)
        ValueListItem313.DataValue = CType(New Decimal(New Integer() {35, 0, 0, 65536}), Object)
        ValueListItem314.DataValue = CType(New Decimal(New Integer() {4, 0, 0, 0}), Object)
        ValueListItem315.DataValue = CType(New Decimal(New Integer() {45, 0, 0, 65536}), Object)
        ValueListItem316.DataValue = CType(New Decimal(New Integer() {5, 0, 0, 0}), Object)
        ValueListItem317.DataValue = CType(New Decimal(New Integer() {55, 0, 0, 65536}), Object)
        ValueListItem318.DataValue = CType(New Decimal(New Integer() {6, 0, 0, 0}), Object)
        ValueListItem319.DataValue = CType(New Decimal(New Integer() {65, 0, 0, 65536}), Object)
        ValueListItem320.DataValue = CType(New Decimal(New Integer() {7, 0, 0, 0}), Object)
        ValueListItem321.DataValue = CType(New Decimal(New Integer() {75, 0, 0, 65536}), Object)
        ValueListItem322.DataValue = CType(New Decimal(New Integer() {8, 0, 0, 0}), Object)
        ValueListItem323.DataValue = CType(New Decimal(New Integer() {85, 0, 0, 65536}), Object)
        ValueListItem324.DataValue = CType(New Decimal(New Integer() {9, 0, 0, 0}), Object)
        ValueListItem325.DataValue = CType(New Decimal(New Integer() {95, 0, 0, 65536}), Object)
        ValueListItem326.DataValue = CType(New Decimal(New Integer() {10, 0, 0, 0}), Object)
        ValueListItem327.DataValue = CType(New Decimal(New Integer() {105, 0, 0, 65536}), Object)
        ValueListItem328.DataValue = CType(New Decimal(New Integer() {11, 0, 0, 0}), Object)
        ValueListItem329.DataValue = CType(New Decimal(New Integer() {115, 0, 0, 65536}), Object)
        ValueListItem330.DataValue = CType(New Decimal(New Integer() {12, 0, 0, 0}), Object)
        ValueListItem331.DataValue = CType(New Decimal(New Integer() {125, 0, 0, 65536}), Object)
        ValueListItem332.DataValue = CType(New Decimal(New Integer() {13, 0, 0, 0}), Object)
        ValueListItem333.DataValue = CType(New Decimal(New Integer() {135, 0, 0, 65536}), Object)
        ValueListItem334.DataValue = CType(New Decimal(New Integer() {14, 0, 0, 0}), Object)
        ValueListItem335.DataValue = CType(New Decimal(New Integer() {145, 0, 0, 65536}), Object)
        ValueListItem336.DataValue = CType(New Decimal(New Integer() {15, 0, 0, 0}), Object)
        ValueListItem337.DataValue = CType(New Decimal(New Integer() {155, 0, 0, 65536}), Object)
        ValueListItem338.DataValue = CType(New Decimal(New Integer() {16, 0, 0, 0}), Object)
        Me.ucbeLMax.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem307, ValueListItem308, ValueListItem309, ValueListItem310, ValueListItem311, ValueListItem312, ValueListItem313, ValueListItem314, ValueListItem315, ValueListItem316, ValueListItem317, ValueListItem318, ValueListItem319, ValueListItem320, ValueListItem321, ValueListItem322, ValueListItem323, ValueListItem324, ValueListItem325, ValueListItem326, ValueListItem327, ValueListItem328, ValueListItem329, ValueListItem330, ValueListItem331, ValueListItem332, ValueListItem333, ValueListItem334, ValueListItem335, ValueListItem336, ValueListItem337, ValueListItem338})
        Me.ucbeLMax.Location = New System.Drawing.Point(64, 40)
        Me.ucbeLMax.Name = "ucbeLMax"
        Me.ucbeLMax.NullText = "0"
        Me.ucbeLMax.Size = New System.Drawing.Size(60, 21)
        Me.ucbeLMax.TabIndex = 22
        Me.ucbeLMax.Text = "0"
        '
        'lbllangmax
        '
        Me.lbllangmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllangmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllangmax.Location = New System.Drawing.Point(8, 40)
        Me.lbllangmax.Name = "lbllangmax"
        Me.lbllangmax.Size = New System.Drawing.Size(40, 16)
        Me.lbllangmax.TabIndex = 91
        Me.lbllangmax.Text = "max  :"
        Me.lbllangmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbllangmin
        '
        Me.lbllangmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllangmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllangmin.Location = New System.Drawing.Point(8, 18)
        Me.lbllangmin.Name = "lbllangmin"
        Me.lbllangmin.Size = New System.Drawing.Size(40, 16)
        Me.lbllangmin.TabIndex = 87
        Me.lbllangmin.Text = "min :"
        Me.lbllangmin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRund
        '
        Me.lblRund.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRund.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRund.Location = New System.Drawing.Point(8, 67)
        Me.lblRund.Name = "lblRund"
        Me.lblRund.Size = New System.Drawing.Size(56, 16)
        Me.lblRund.TabIndex = 89
        Me.lblRund.Text = "Rundung :"
        Me.lblRund.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbRund
        '
        Appearance357.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbRund.Appearance = Appearance357
        Me.ucbRund.CheckedListSettings.CheckStateMember = ""
        Me.ucbRund.Cursor = System.Windows.Forms.Cursors.Default
        Appearance358.BackColor = System.Drawing.SystemColors.Window
        Appearance358.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbRund.DisplayLayout.Appearance = Appearance358
        UltraGridColumn173.Header.VisiblePosition = 0
        UltraGridColumn173.Style = CType(20, Infragistics.Win.UltraWinGrid.ColumnStyle)
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn173})
        Me.ucbRund.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.ucbRund.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbRund.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance359.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance359.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance359.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance359.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbRund.DisplayLayout.GroupByBox.Appearance = Appearance359
        Appearance360.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbRund.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance360
        Me.ucbRund.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance361.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance361.BackColor2 = System.Drawing.SystemColors.Control
        Appearance361.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance361.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbRund.DisplayLayout.GroupByBox.PromptAppearance = Appearance361
        Me.ucbRund.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbRund.DisplayLayout.MaxRowScrollRegions = 1
        Appearance362.BackColor = System.Drawing.SystemColors.Window
        Appearance362.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbRund.DisplayLayout.Override.ActiveCellAppearance = Appearance362
        Appearance363.BackColor = System.Drawing.SystemColors.Highlight
        Appearance363.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbRund.DisplayLayout.Override.ActiveRowAppearance = Appearance363
        Me.ucbRund.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbRund.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance364.BackColor = System.Drawing.SystemColors.Window
        Me.ucbRund.DisplayLayout.Override.CardAreaAppearance = Appearance364
        Appearance365.BorderColor = System.Drawing.Color.Silver
        Appearance365.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbRund.DisplayLayout.Override.CellAppearance = Appearance365
        Me.ucbRund.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbRund.DisplayLayout.Override.CellPadding = 0
        Appearance366.BackColor = System.Drawing.SystemColors.Control
        Appearance366.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance366.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance366.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance366.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbRund.DisplayLayout.Override.GroupByRowAppearance = Appearance366
        Appearance367.TextHAlignAsString = "Left"
        Me.ucbRund.DisplayLayout.Override.HeaderAppearance = Appearance367
        Me.ucbRund.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbRund.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance368.BackColor = System.Drawing.SystemColors.Window
        Appearance368.BorderColor = System.Drawing.Color.Silver
        Me.ucbRund.DisplayLayout.Override.RowAppearance = Appearance368
        Me.ucbRund.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance369.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbRund.DisplayLayout.Override.TemplateAddRowAppearance = Appearance369
        Me.ucbRund.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbRund.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbRund.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbRund.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbRund.Location = New System.Drawing.Point(64, 64)
        Me.ucbRund.Name = "ucbRund"
        Me.ucbRund.Size = New System.Drawing.Size(60, 23)
        Me.ucbRund.SyncWithCurrencyManager = True
        Me.ucbRund.TabIndex = 25
        Me.ucbRund.Text = "0"
        '
        'ucbLaeZu
        '
        Appearance370.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLaeZu.Appearance = Appearance370
        Me.ucbLaeZu.CheckedListSettings.CheckStateMember = ""
        Appearance371.BackColor = System.Drawing.SystemColors.Window
        Appearance371.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLaeZu.DisplayLayout.Appearance = Appearance371
        Me.ucbLaeZu.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLaeZu.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance372.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance372.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance372.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance372.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLaeZu.DisplayLayout.GroupByBox.Appearance = Appearance372
        Appearance373.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLaeZu.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance373
        Me.ucbLaeZu.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance374.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance374.BackColor2 = System.Drawing.SystemColors.Control
        Appearance374.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance374.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLaeZu.DisplayLayout.GroupByBox.PromptAppearance = Appearance374
        Me.ucbLaeZu.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLaeZu.DisplayLayout.MaxRowScrollRegions = 1
        Appearance375.BackColor = System.Drawing.SystemColors.Window
        Appearance375.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLaeZu.DisplayLayout.Override.ActiveCellAppearance = Appearance375
        Appearance376.BackColor = System.Drawing.SystemColors.Highlight
        Appearance376.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLaeZu.DisplayLayout.Override.ActiveRowAppearance = Appearance376
        Me.ucbLaeZu.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLaeZu.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance377.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLaeZu.DisplayLayout.Override.CardAreaAppearance = Appearance377
        Appearance378.BorderColor = System.Drawing.Color.Silver
        Appearance378.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLaeZu.DisplayLayout.Override.CellAppearance = Appearance378
        Me.ucbLaeZu.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLaeZu.DisplayLayout.Override.CellPadding = 0
        Appearance379.BackColor = System.Drawing.SystemColors.Control
        Appearance379.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance379.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance379.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance379.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLaeZu.DisplayLayout.Override.GroupByRowAppearance = Appearance379
        Appearance380.TextHAlignAsString = "Left"
        Me.ucbLaeZu.DisplayLayout.Override.HeaderAppearance = Appearance380
        Me.ucbLaeZu.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLaeZu.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance381.BackColor = System.Drawing.SystemColors.Window
        Appearance381.BorderColor = System.Drawing.Color.Silver
        Me.ucbLaeZu.DisplayLayout.Override.RowAppearance = Appearance381
        Me.ucbLaeZu.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance382.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLaeZu.DisplayLayout.Override.TemplateAddRowAppearance = Appearance382
        Me.ucbLaeZu.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLaeZu.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLaeZu.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLaeZu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLaeZu.Location = New System.Drawing.Point(184, 40)
        Me.ucbLaeZu.Name = "ucbLaeZu"
        Me.ucbLaeZu.Size = New System.Drawing.Size(60, 23)
        Me.ucbLaeZu.SyncWithCurrencyManager = True
        Me.ucbLaeZu.TabIndex = 23
        '
        'ucbeueberm
        '
        Appearance383.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeueberm.Appearance = Appearance383
        Me.ucbeueberm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem339.DataValue = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
        ValueListItem339.DisplayText = ""
        ValueListItem340.DataValue = CType(New Decimal(New Integer() {1, 0, 0, 0}), Object)
        ValueListItem340.DisplayText = ""
        ValueListItem341.DataValue = CType(New Decimal(New Integer() {2, 0, 0, 0}), Object)
        ValueListItem341.DisplayText = ""
        ValueListItem342.DataValue = CType(New Decimal(New Integer() {3, 0, 0, 0}), Object)
        ValueListItem342.DisplayText = ""
        ValueListItem343.DataValue = CType(New Decimal(New Integer() {4, 0, 0, 0}), Object)
        ValueListItem343.DisplayText = ""
        ValueListItem344.DataValue = CType(New Decimal(New Integer() {5, 0, 0, 0}), Object)
        ValueListItem345.DataValue = CType(New Decimal(New Integer() {6, 0, 0, 0}), Object)
        ValueListItem346.DataValue = CType(New Decimal(New Integer() {7, 0, 0, 0}), Object)
        ValueListItem347.DataValue = CType(New Decimal(New Integer() {8, 0, 0, 0}), Object)
        ValueListItem348.DataValue = CType(New Decimal(New Integer() {9, 0, 0, 0}), Object)
        ValueListItem349.DataValue = CType(New Decimal(New Integer() {10, 0, 0, 0}), Object)
        ValueListItem350.DataValue = CType(New Decimal(New Integer() {11, 0, 0, 0}), Object)
        ValueListItem351.DataValue = CType(New Decimal(New Integer() {12, 0, 0, 0}), Object)
        ValueListItem352.DataValue = CType(New Decimal(New Integer() {13, 0, 0, 0}), Object)
        ValueListItem353.DataValue = CType(New Decimal(New Integer() {14, 0, 0, 0}), Object)
        ValueListItem354.DataValue = CType(New Decimal(New Integer() {15, 0, 0, 0}), Object)
        ValueListItem355.DataValue = CType(New Decimal(New Integer() {16, 0, 0, 0}), Object)
        ValueListItem356.DataValue = CType(New Decimal(New Integer() {17, 0, 0, 0}), Object)
        ValueListItem357.DataValue = CType(New Decimal(New Integer() {18, 0, 0, 0}), Object)
        ValueListItem358.DataValue = CType(New Decimal(New Integer() {19, 0, 0, 0}), Object)
        ValueListItem359.DataValue = CType(New Decimal(New Integer() {20, 0, 0, 0}), Object)
        ValueListItem360.DataValue = CType(New Decimal(New Integer() {21, 0, 0, 0}), Object)
        ValueListItem361.DataValue = CType(New Decimal(New Integer() {22, 0, 0, 0}), Object)
        ValueListItem362.DataValue = CType(New Decimal(New Integer() {23, 0, 0, 0}), Object)
        ValueListItem363.DataValue = CType(New Decimal(New Integer() {24, 0, 0, 0}), Object)
        ValueListItem364.DataValue = CType(New Decimal(New Integer() {25, 0, 0, 0}), Object)
        ValueListItem365.DataValue = CType(New Decimal(New Integer() {26, 0, 0, 0}), Object)
        ValueListItem366.DataValue = CType(New Decimal(New Integer() {27, 0, 0, 0}), Object)
        ValueListItem367.DataValue = CType(New Decimal(New Integer() {28, 0, 0, 0}), Object)
        ValueListItem368.DataValue = CType(New Decimal(New Integer() {29, 0, 0, 0}), Object)
        ValueListItem369.DataValue = CType(New Decimal(New Integer() {30, 0, 0, 0}), Object)
        ValueListItem370.DataValue = CType(New Decimal(New Integer() {31, 0, 0, 0}), Object)
        ValueListItem371.DataValue = CType(New Decimal(New Integer() {32, 0, 0, 0}), Object)
        ValueListItem372.DataValue = CType(New Decimal(New Integer() {33, 0, 0, 0}), Object)
        ValueListItem373.DataValue = CType(New Decimal(New Integer() {34, 0, 0, 0}), Object)
        ValueListItem374.DataValue = CType(New Decimal(New Integer() {35, 0, 0, 0}), Object)
        ValueListItem375.DataValue = CType(New Decimal(New Integer() {36, 0, 0, 0}), Object)
        ValueListItem376.DataValue = CType(New Decimal(New Integer() {37, 0, 0, 0}), Object)
        ValueListItem377.DataValue = CType(New Decimal(New Integer() {38, 0, 0, 0}), Object)
        ValueListItem378.DataValue = CType(New Decimal(New Integer() {39, 0, 0, 0}), Object)
        ValueListItem379.DataValue = CType(New Decimal(New Integer() {40, 0, 0, 0}), Object)
        ValueListItem380.DataValue = CType(New Decimal(New Integer() {41, 0, 0, 0}), Object)
        ValueListItem381.DataValue = CType(New Decimal(New Integer() {42, 0, 0, 0}), Object)
        ValueListItem382.DataValue = CType(New Decimal(New Integer() {43, 0, 0, 0}), Object)
        ValueListItem383.DataValue = CType(New Decimal(New Integer() {44, 0, 0, 0}), Object)
        ValueListItem384.DataValue = CType(New Decimal(New Integer() {45, 0, 0, 0}), Object)
        ValueListItem385.DataValue = CType(New Decimal(New Integer() {46, 0, 0, 0}), Object)
        ValueListItem386.DataValue = CType(New Decimal(New Integer() {47, 0, 0, 0}), Object)
        ValueListItem387.DataValue = CType(New Decimal(New Integer() {48, 0, 0, 0}), Object)
        ValueListItem388.DataValue = CType(New Decimal(New Integer() {49, 0, 0, 0}), Object)
        ValueListItem389.DataValue = CType(New Decimal(New Integer() {50, 0, 0, 0}), Object)
        ValueListItem390.DataValue = CType(New Decimal(New Integer() {51, 0, 0, 0}), Object)
        ValueListItem391.DataValue = CType(New Decimal(New Integer() {52, 0, 0, 0}), Object)
        ValueListItem392.DataValue = CType(New Decimal(New Integer() {53, 0, 0, 0}), Object)
        ValueListItem393.DataValue = CType(New Decimal(New Integer() {54, 0, 0, 0}), Object)
        ValueListItem394.DataValue = CType(New Decimal(New Integer() {55, 0, 0, 0}), Object)
        ValueListItem395.DataValue = CType(New Decimal(New Integer() {56, 0, 0, 0}), Object)
        ValueListItem396.DataValue = CType(New Decimal(New Integer() {57, 0, 0, 0}), Object)
        ValueListItem397.DataValue = CType(New Decimal(New Integer() {58, 0, 0, 0}), Object)
        ValueListItem398.DataValue = CType(New Decimal(New Integer() {59, 0, 0, 0}), Object)
        ValueListItem399.DataValue = CType(New Decimal(New Integer() {60, 0, 0, 0}), Object)
        ValueListItem400.DataValue = CType(New Decimal(New Integer() {61, 0, 0, 0}), Object)
        ValueListItem401.DataValue = CType(New Decimal(New Integer() {62, 0, 0, 0}), Object)
        ValueListItem402.DataValue = CType(New Decimal(New Integer() {63, 0, 0, 0}), Object)
        ValueListItem403.DataValue = CType(New Decimal(New Integer() {64, 0, 0, 0}), Object)
        ValueListItem404.DataValue = CType(New Decimal(New Integer() {65, 0, 0, 0}), Object)
        ValueListItem405.DataValue = CType(New Decimal(New Integer() {66, 0, 0, 0}), Object)
        ValueListItem406.DataValue = CType(New Decimal(New Integer() {67, 0, 0, 0}), Object)
        ValueListItem407.DataValue = CType(New Decimal(New Integer() {68, 0, 0, 0}), Object)
        ValueListItem408.DataValue = CType(New Decimal(New Integer() {69, 0, 0, 0}), Object)
        ValueListItem409.DataValue = CType(New Decimal(New Integer() {70, 0, 0, 0}), Object)
        ValueListItem410.DataValue = CType(New Decimal(New Integer() {71, 0, 0, 0}), Object)
        ValueListItem411.DataValue = CType(New Decimal(New Integer() {72, 0, 0, 0}), Object)
        ValueListItem412.DataValue = CType(New Decimal(New Integer() {73, 0, 0, 0}), Object)
        ValueListItem413.DataValue = CType(New Decimal(New Integer() {74, 0, 0, 0}), Object)
        ValueListItem414.DataValue = CType(New Decimal(New Integer() {75, 0, 0, 0}), Object)
        ValueListItem415.DataValue = CType(New Decimal(New Integer() {76, 0, 0, 0}), Object)
        ValueListItem416.DataValue = CType(New Decimal(New Integer() {77, 0, 0, 0}), Object)
        ValueListItem417.DataValue = CType(New Decimal(New Integer() {78, 0, 0, 0}), Object)
        ValueListItem418.DataValue = CType(New Decimal(New Integer() {79, 0, 0, 0}), Object)
        ValueListItem419.DataValue = CType(New Decimal(New Integer() {80, 0, 0, 0}), Object)
        ValueListItem420.DataValue = CType(New Decimal(New Integer() {81, 0, 0, 0}), Object)
        ValueListItem421.DataValue = CType(New Decimal(New Integer() {82, 0, 0, 0}), Object)
        ValueListItem422.DataValue = CType(New Decimal(New Integer() {83, 0, 0, 0}), Object)
        ValueListItem423.DataValue = CType(New Decimal(New Integer() {84, 0, 0, 0}), Object)
        ValueListItem424.DataValue = CType(New Decimal(New Integer() {85, 0, 0, 0}), Object)
        ValueListItem425.DataValue = CType(New Decimal(New Integer() {86, 0, 0, 0}), Object)
        ValueListItem426.DataValue = CType(New Decimal(New Integer() {87, 0, 0, 0}), Object)
        ValueListItem427.DataValue = CType(New Decimal(New Integer() {88, 0, 0, 0}), Object)
        ValueListItem428.DataValue = CType(New Decimal(New Integer() {89, 0, 0, 0}), Object)
        ValueListItem429.DataValue = CType(New Decimal(New Integer() {90, 0, 0, 0}), Object)
        ValueListItem430.DataValue = CType(New Decimal(New Integer() {91, 0, 0, 0}), Object)
        ValueListItem431.DataValue = CType(New Decimal(New Integer() {92, 0, 0, 0}), Object)
        ValueListItem432.DataValue = CType(New Decimal(New Integer() {93, 0, 0, 0}), Object)
        ValueListItem433.DataValue = CType(New Decimal(New Integer() {94, 0, 0, 0}), Object)
        ValueListItem434.DataValue = CType(New Decimal(New Integer() {95, 0, 0, 0}), Object)
        ValueListItem435.DataValue = CType(New Decimal(New Integer() {96, 0, 0, 0}), Object)
        ValueListItem436.DataValue = CType(New Decimal(New Integer() {97, 0, 0, 0}), Object)
        ValueListItem437.DataValue = CType(New Decimal(New Integer() {98, 0, 0, 0}), Object)
        ValueListItem438.DataValue = CType(New Decimal(New Integer() {99, 0, 0, 0}), Object)
        Me.ucbeueberm.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem339, ValueListItem340, ValueListItem341, ValueListItem342, ValueListItem343, ValueListItem344, ValueListItem345, ValueListItem346, ValueListItem347, ValueListItem348, ValueListItem349, ValueListItem350, ValueListItem351, ValueListItem352, ValueListItem353, ValueListItem354, ValueListItem355, ValueListItem356, ValueListItem357, ValueListItem358, ValueListItem359, ValueListItem360, ValueListItem361, ValueListItem362, ValueListItem363, ValueListItem364, ValueListItem365, ValueListItem366, ValueListItem367, ValueListItem368, ValueListItem369, ValueListItem370, ValueListItem371, ValueListItem372, ValueListItem373, ValueListItem374, ValueListItem375, ValueListItem376, ValueListItem377, ValueListItem378, ValueListItem379, ValueListItem380, ValueListItem381, ValueListItem382, ValueListItem383, ValueListItem384, ValueListItem385, ValueListItem386, ValueListItem387, ValueListItem388, ValueListItem389, ValueListItem390, ValueListItem391, ValueListItem392, ValueListItem393, ValueListItem394, ValueListItem395, ValueListItem396, ValueListItem397, ValueListItem398, ValueListItem399, ValueListItem400, ValueListItem401, ValueListItem402, ValueListItem403, ValueListItem404, ValueListItem405, ValueListItem406, ValueListItem407, ValueListItem408, ValueListItem409, ValueListItem410, ValueListItem411, ValueListItem412, ValueListItem413, ValueListItem414, ValueListItem415, ValueListItem416, ValueListItem417, ValueListItem418, ValueListItem419, ValueListItem420, ValueListItem421, ValueListItem422, ValueListItem423, ValueListItem424, ValueListItem425, ValueListItem426, ValueListItem427, ValueListItem428, ValueListItem429, ValueListItem430, ValueListItem431, ValueListItem432, ValueListItem433, ValueListItem434, ValueListItem435, ValueListItem436, ValueListItem437, ValueListItem438})
        Me.ucbeueberm.Location = New System.Drawing.Point(192, 40)
        Me.ucbeueberm.Name = "ucbeueberm"
        Me.ucbeueberm.NullText = "0"
        Me.ucbeueberm.Size = New System.Drawing.Size(48, 21)
        Me.ucbeueberm.TabIndex = 107
        Me.ucbeueberm.Text = "0"
        '
        'lblEH
        '
        Me.lblEH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEH.Location = New System.Drawing.Point(256, 43)
        Me.lblEH.Name = "lblEH"
        Me.lblEH.Size = New System.Drawing.Size(32, 16)
        Me.lblEH.TabIndex = 93
        Me.lblEH.Text = "%"
        Me.lblEH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneLZugMincm
        '
        Appearance384.BackColor = System.Drawing.Color.White
        Appearance384.BackColor2 = System.Drawing.Color.White
        Appearance384.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance384.BackColorDisabled2 = System.Drawing.Color.Transparent
        Appearance384.BackGradientAlignment = Infragistics.Win.GradientAlignment.Client
        Appearance384.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance384.BorderColor = System.Drawing.Color.Transparent
        Appearance384.BorderColor3DBase = System.Drawing.SystemColors.Control
        Appearance384.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.uneLZugMincm.Appearance = Appearance384
        Me.uneLZugMincm.BackColor = System.Drawing.Color.White
        Me.uneLZugMincm.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uneLZugMincm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneLZugMincm.Location = New System.Drawing.Point(206, 66)
        Me.uneLZugMincm.Name = "uneLZugMincm"
        Me.uneLZugMincm.Nullable = True
        Me.uneLZugMincm.NullText = "0,00"
        Me.uneLZugMincm.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.uneLZugMincm.PromptChar = " "c
        Me.uneLZugMincm.Size = New System.Drawing.Size(48, 19)
        Me.uneLZugMincm.TabIndex = 24
        '
        'lblZmincm
        '
        Me.lblZmincm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZmincm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZmincm.Location = New System.Drawing.Point(256, 68)
        Me.lblZmincm.Name = "lblZmincm"
        Me.lblZmincm.Size = New System.Drawing.Size(32, 16)
        Me.lblZmincm.TabIndex = 106
        Me.lblZmincm.Text = "cm "
        Me.lblZmincm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEHNr
        '
        Me.lblEHNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEHNr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEHNr.Location = New System.Drawing.Point(160, 16)
        Me.lblEHNr.Name = "lblEHNr"
        Me.lblEHNr.Size = New System.Drawing.Size(128, 16)
        Me.lblEHNr.TabIndex = 136
        Me.lblEHNr.Text = "ZugabeNr."
        Me.lblEHNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEHNr.Visible = False
        '
        'grpVerarb
        '
        Me.grpVerarb.Controls.Add(Me.cbverm)
        Me.grpVerarb.Controls.Add(Me.lblent)
        Me.grpVerarb.Controls.Add(Me.cbabgelegt)
        Me.grpVerarb.Controls.Add(Me.cbges)
        Me.grpVerarb.Controls.Add(Me.cbabgelangt)
        Me.grpVerarb.Controls.Add(Me.cbMitt)
        Me.grpVerarb.Controls.Add(Me.cbent)
        Me.grpVerarb.Controls.Add(Me.lblabgelegt)
        Me.grpVerarb.Controls.Add(Me.lblges)
        Me.grpVerarb.Controls.Add(Me.lblabgelangt)
        Me.grpVerarb.Controls.Add(Me.lblverm)
        Me.grpVerarb.Controls.Add(Me.lblMitte)
        Me.grpVerarb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVerarb.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.grpVerarb.Location = New System.Drawing.Point(352, 120)
        Me.grpVerarb.Name = "grpVerarb"
        Me.grpVerarb.Size = New System.Drawing.Size(136, 168)
        Me.grpVerarb.TabIndex = 84
        Me.grpVerarb.TabStop = False
        Me.grpVerarb.Text = "Verarbeitung"
        '
        'cbverm
        '
        Me.cbverm.Location = New System.Drawing.Point(96, 64)
        Me.cbverm.Name = "cbverm"
        Me.cbverm.Size = New System.Drawing.Size(16, 16)
        Me.cbverm.TabIndex = 32
        '
        'lblent
        '
        Me.lblent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblent.Location = New System.Drawing.Point(16, 24)
        Me.lblent.Name = "lblent"
        Me.lblent.Size = New System.Drawing.Size(72, 16)
        Me.lblent.TabIndex = 111
        Me.lblent.Text = "entrindet :"
        Me.lblent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbabgelegt
        '
        Me.cbabgelegt.Location = New System.Drawing.Point(96, 124)
        Me.cbabgelegt.Name = "cbabgelegt"
        Me.cbabgelegt.Size = New System.Drawing.Size(16, 16)
        Me.cbabgelegt.TabIndex = 35
        '
        'cbges
        '
        Me.cbges.Location = New System.Drawing.Point(96, 104)
        Me.cbges.Name = "cbges"
        Me.cbges.Size = New System.Drawing.Size(16, 16)
        Me.cbges.TabIndex = 34
        '
        'cbabgelangt
        '
        Me.cbabgelangt.Location = New System.Drawing.Point(96, 84)
        Me.cbabgelangt.Name = "cbabgelangt"
        Me.cbabgelangt.Size = New System.Drawing.Size(16, 16)
        Me.cbabgelangt.TabIndex = 33
        '
        'cbMitt
        '
        Me.cbMitt.Location = New System.Drawing.Point(96, 44)
        Me.cbMitt.Name = "cbMitt"
        Me.cbMitt.Size = New System.Drawing.Size(16, 16)
        Me.cbMitt.TabIndex = 31
        '
        'cbent
        '
        Me.cbent.Location = New System.Drawing.Point(96, 24)
        Me.cbent.Name = "cbent"
        Me.cbent.Size = New System.Drawing.Size(16, 16)
        Me.cbent.TabIndex = 30
        '
        'lblabgelegt
        '
        Me.lblabgelegt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblabgelegt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblabgelegt.Location = New System.Drawing.Point(16, 124)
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
        Me.lblges.Location = New System.Drawing.Point(16, 104)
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
        Me.lblabgelangt.Location = New System.Drawing.Point(16, 84)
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
        Me.lblverm.Location = New System.Drawing.Point(16, 64)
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
        Me.lblMitte.Location = New System.Drawing.Point(16, 44)
        Me.lblMitte.Name = "lblMitte"
        Me.lblMitte.Size = New System.Drawing.Size(72, 16)
        Me.lblMitte.TabIndex = 101
        Me.lblMitte.Text = "Mittenring :"
        Me.lblMitte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.grpIL.Location = New System.Drawing.Point(8, 104)
        Me.grpIL.Name = "grpIL"
        Me.grpIL.Size = New System.Drawing.Size(176, 79)
        Me.grpIL.TabIndex = 103
        Me.grpIL.TabStop = False
        Me.grpIL.Text = "Angaben zum IL "
        '
        'cbB
        '
        Me.cbB.Location = New System.Drawing.Point(144, 18)
        Me.cbB.Name = "cbB"
        Me.cbB.Size = New System.Drawing.Size(16, 16)
        Me.cbB.TabIndex = 15
        '
        'cbW
        '
        Me.cbW.Location = New System.Drawing.Point(144, 56)
        Me.cbW.Name = "cbW"
        Me.cbW.Size = New System.Drawing.Size(16, 16)
        Me.cbW.TabIndex = 17
        '
        'lblW
        '
        Me.lblW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblW.Location = New System.Drawing.Point(8, 56)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(128, 16)
        Me.lblW.TabIndex = 107
        Me.lblW.Text = "Kranlänge Krone IL-W :"
        Me.lblW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbK
        '
        Me.cbK.Location = New System.Drawing.Point(144, 37)
        Me.cbK.Name = "cbK"
        Me.cbK.Size = New System.Drawing.Size(16, 16)
        Me.cbK.TabIndex = 16
        '
        'lblK
        '
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblK.Location = New System.Drawing.Point(8, 37)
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
        Me.lblB.Location = New System.Drawing.Point(8, 18)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(136, 16)
        Me.lblB.TabIndex = 103
        Me.lblB.Text = "Baumfallende Länge IL-B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ugrLose
        '
        Me.ugrLose.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance385.BackColor = System.Drawing.SystemColors.Control
        Me.ugrLose.DisplayLayout.Appearance = Appearance385
        Me.ugrLose.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
    End Sub

End Class
