Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem501 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem502 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem503 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem504 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem505 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem506 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem507 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem508 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem509 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem510 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem511 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem512 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem513 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem514 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem515 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem516 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem517 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem518 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem519 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem520 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem521 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem522 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem523 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem524 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem525 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem526 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem527 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem528 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem529 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem530 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem531 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem532 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem533 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem534 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem535 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem536 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem537 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem538 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem539 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem540 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem541 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem542 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem543 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem544 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem545 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem546 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem547 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem548 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem549 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem550 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem551 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem552 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem553 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem554 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem555 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem556 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem557 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem558 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem559 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem560 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem561 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem562 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M2BaKollM3GueteBHD", -1)
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb ")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKollektiv")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBHD", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem563 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem564 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem565 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem566 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem567 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem568 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem569 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem570 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem571 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem572 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem573 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem574 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem575 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem576 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem577 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem578 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem579 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem580 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem581 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem582 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem583 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem584 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem585 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem586 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem587 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem588 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem589 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem590 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem591 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem592 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem593 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem594 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem595 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem596 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem597 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem598 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem599 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem600 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem601 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem602 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem603 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'ucbelang11
        '
        Me.ucbelang11.TabIndex = 7
        Me.ucbelang11.Text = "0"
        '
        'ucbelang12
        '
        Appearance85.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbelang12.Appearance = Appearance85
        Me.ucbelang12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem501.DataValue = CType(0D, Decimal)
        ValueListItem501.DisplayText = ""
        ValueListItem502.DataValue = CType(1D, Decimal)
        ValueListItem502.DisplayText = ""
        ValueListItem503.DataValue = CType(2D, Decimal)
        ValueListItem503.DisplayText = ""
        ValueListItem504.DataValue = CType(3D, Decimal)
        ValueListItem504.DisplayText = ""
        ValueListItem505.DataValue = CType(4D, Decimal)
        ValueListItem505.DisplayText = ""
        ValueListItem506.DataValue = CType(5D, Decimal)
        ValueListItem507.DataValue = CType(6D, Decimal)
        ValueListItem508.DataValue = CType(7D, Decimal)
        ValueListItem509.DataValue = CType(8D, Decimal)
        ValueListItem510.DataValue = CType(9D, Decimal)
        ValueListItem511.DataValue = CType(10D, Decimal)
        ValueListItem512.DataValue = CType(11D, Decimal)
        ValueListItem513.DataValue = CType(12D, Decimal)
        ValueListItem514.DataValue = CType(13D, Decimal)
        ValueListItem515.DataValue = CType(14D, Decimal)
        ValueListItem516.DataValue = CType(15D, Decimal)
        ValueListItem517.DataValue = CType(16D, Decimal)
        ValueListItem518.DataValue = CType(17D, Decimal)
        ValueListItem519.DataValue = CType(18D, Decimal)
        ValueListItem520.DataValue = CType(19D, Decimal)
        ValueListItem521.DataValue = CType(20D, Decimal)
        ValueListItem522.DataValue = CType(21D, Decimal)
        ValueListItem523.DataValue = CType(22D, Decimal)
        ValueListItem524.DataValue = CType(23D, Decimal)
        ValueListItem525.DataValue = CType(24D, Decimal)
        ValueListItem526.DataValue = CType(25D, Decimal)
        ValueListItem527.DataValue = CType(26D, Decimal)
        ValueListItem528.DataValue = CType(27D, Decimal)
        ValueListItem529.DataValue = CType(28D, Decimal)
        ValueListItem530.DataValue = CType(29D, Decimal)
        ValueListItem531.DataValue = CType(30D, Decimal)
        ValueListItem532.DataValue = CType(31D, Decimal)
        ValueListItem533.DataValue = CType(32D, Decimal)
        ValueListItem534.DataValue = CType(33D, Decimal)
        ValueListItem535.DataValue = CType(34D, Decimal)
        ValueListItem536.DataValue = CType(35D, Decimal)
        ValueListItem537.DataValue = CType(36D, Decimal)
        ValueListItem538.DataValue = CType(37D, Decimal)
        ValueListItem539.DataValue = CType(38D, Decimal)
        ValueListItem540.DataValue = CType(39D, Decimal)
        ValueListItem541.DataValue = CType(40D, Decimal)
        Me.ucbelang12.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem501, ValueListItem502, ValueListItem503, ValueListItem504, ValueListItem505, ValueListItem506, ValueListItem507, ValueListItem508, ValueListItem509, ValueListItem510, ValueListItem511, ValueListItem512, ValueListItem513, ValueListItem514, ValueListItem515, ValueListItem516, ValueListItem517, ValueListItem518, ValueListItem519, ValueListItem520, ValueListItem521, ValueListItem522, ValueListItem523, ValueListItem524, ValueListItem525, ValueListItem526, ValueListItem527, ValueListItem528, ValueListItem529, ValueListItem530, ValueListItem531, ValueListItem532, ValueListItem533, ValueListItem534, ValueListItem535, ValueListItem536, ValueListItem537, ValueListItem538, ValueListItem539, ValueListItem540, ValueListItem541})
        Me.ucbelang12.Location = New System.Drawing.Point(288, 172)
        Me.ucbelang12.Name = "ucbelang12"
        Me.ucbelang12.NullText = "0"
        Me.ucbelang12.Size = New System.Drawing.Size(50, 21)
        Me.ucbelang12.TabIndex = 9
        Me.ucbelang12.Text = "0"
        '
        'ucbgut12
        '
        Appearance86.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut12.Appearance = Appearance86
        Me.ucbgut12.CheckedListSettings.CheckStateMember = ""
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut12.DisplayLayout.Appearance = Appearance87
        UltraGridColumn81.Header.VisiblePosition = 0
        UltraGridColumn81.Hidden = True
        UltraGridColumn82.Header.VisiblePosition = 1
        UltraGridColumn82.Width = 64
        UltraGridColumn83.Header.VisiblePosition = 2
        UltraGridColumn83.Hidden = True
        UltraGridColumn83.Width = 35
        UltraGridColumn84.Header.VisiblePosition = 3
        UltraGridColumn85.Header.VisiblePosition = 4
        UltraGridColumn86.Header.VisiblePosition = 5
        UltraGridColumn87.Header.VisiblePosition = 6
        UltraGridColumn87.Width = 326
        UltraGridBand9.Columns.AddRange(New Object() {UltraGridColumn81, UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87})
        Me.ucbgut12.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.ucbgut12.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut12.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut12.DisplayLayout.Override.CellAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut12.DisplayLayout.Override.RowAppearance = Appearance89
        Me.ucbgut12.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut12.DisplayMember = "Guete"
        Me.ucbgut12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut12.Location = New System.Drawing.Point(224, 172)
        Me.ucbgut12.Name = "ucbgut12"
        Me.ucbgut12.Size = New System.Drawing.Size(56, 23)
        Me.ucbgut12.SyncWithCurrencyManager = True
        Me.ucbgut12.TabIndex = 8
        Me.ucbgut12.ValueMember = "IDGuete"
        '
        'ucbgut11
        '
        Appearance90.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut11.Appearance = Appearance90
        Me.ucbgut11.CheckedListSettings.CheckStateMember = ""
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut11.DisplayLayout.Appearance = Appearance91
        UltraGridColumn88.Header.VisiblePosition = 0
        UltraGridColumn88.Hidden = True
        UltraGridColumn89.Header.VisiblePosition = 1
        UltraGridColumn89.Width = 64
        UltraGridColumn90.Header.VisiblePosition = 2
        UltraGridColumn90.Hidden = True
        UltraGridColumn90.Width = 35
        UltraGridColumn91.Header.VisiblePosition = 3
        UltraGridColumn92.Header.VisiblePosition = 4
        UltraGridColumn93.Header.VisiblePosition = 5
        UltraGridColumn94.Header.VisiblePosition = 6
        UltraGridColumn94.Width = 326
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94})
        Me.ucbgut11.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.ucbgut11.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut11.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut11.DisplayLayout.Override.CellAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut11.DisplayLayout.Override.RowAppearance = Appearance93
        Me.ucbgut11.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut11.DisplayMember = "Guete"
        Me.ucbgut11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut11.Location = New System.Drawing.Point(96, 172)
        Me.ucbgut11.Name = "ucbgut11"
        Me.ucbgut11.Size = New System.Drawing.Size(56, 23)
        Me.ucbgut11.SyncWithCurrencyManager = True
        Me.ucbgut11.TabIndex = 6
        Me.ucbgut11.ValueMember = "IDGuete"
        '
        'ucbgut13
        '
        Appearance94.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut13.Appearance = Appearance94
        Me.ucbgut13.CheckedListSettings.CheckStateMember = ""
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut13.DisplayLayout.Appearance = Appearance95
        UltraGridColumn95.Header.VisiblePosition = 0
        UltraGridColumn95.Hidden = True
        UltraGridColumn96.Header.VisiblePosition = 1
        UltraGridColumn96.Width = 64
        UltraGridColumn97.Header.VisiblePosition = 2
        UltraGridColumn97.Hidden = True
        UltraGridColumn97.Width = 35
        UltraGridColumn98.Header.VisiblePosition = 3
        UltraGridColumn99.Header.VisiblePosition = 4
        UltraGridColumn100.Header.VisiblePosition = 5
        UltraGridColumn101.Header.VisiblePosition = 6
        UltraGridColumn101.Width = 326
        UltraGridBand11.Columns.AddRange(New Object() {UltraGridColumn95, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn101})
        Me.ucbgut13.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.ucbgut13.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut13.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut13.DisplayLayout.Override.CellAppearance = Appearance96
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut13.DisplayLayout.Override.RowAppearance = Appearance97
        Me.ucbgut13.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut13.DisplayMember = "Guete"
        Me.ucbgut13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut13.Location = New System.Drawing.Point(352, 173)
        Me.ucbgut13.Name = "ucbgut13"
        Me.ucbgut13.Size = New System.Drawing.Size(56, 23)
        Me.ucbgut13.SyncWithCurrencyManager = True
        Me.ucbgut13.TabIndex = 10
        Me.ucbgut13.ValueMember = "IDGuete"
        '
        'ucbePr1
        '
        Appearance98.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbePr1.Appearance = Appearance98
        Me.ucbePr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem542.DataValue = CType(0D, Decimal)
        ValueListItem542.DisplayText = ""
        ValueListItem543.DataValue = CType(5D, Decimal)
        ValueListItem543.DisplayText = ""
        ValueListItem544.DataValue = CType(10D, Decimal)
        ValueListItem544.DisplayText = ""
        ValueListItem545.DataValue = CType(15D, Decimal)
        ValueListItem545.DisplayText = ""
        ValueListItem546.DataValue = CType(20D, Decimal)
        ValueListItem546.DisplayText = ""
        ValueListItem547.DataValue = CType(25D, Decimal)
        ValueListItem548.DataValue = CType(30D, Decimal)
        ValueListItem549.DataValue = CType(35D, Decimal)
        ValueListItem550.DataValue = CType(40D, Decimal)
        ValueListItem551.DataValue = CType(45D, Decimal)
        ValueListItem552.DataValue = CType(50D, Decimal)
        ValueListItem553.DataValue = CType(55D, Decimal)
        ValueListItem554.DataValue = CType(60D, Decimal)
        ValueListItem555.DataValue = CType(65D, Decimal)
        ValueListItem556.DataValue = CType(70D, Decimal)
        ValueListItem557.DataValue = CType(75D, Decimal)
        ValueListItem558.DataValue = CType(80D, Decimal)
        ValueListItem559.DataValue = CType(85D, Decimal)
        ValueListItem560.DataValue = CType(90D, Decimal)
        ValueListItem561.DataValue = CType(95D, Decimal)
        ValueListItem562.DataValue = CType(100D, Decimal)
        Me.ucbePr1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem542, ValueListItem543, ValueListItem544, ValueListItem545, ValueListItem546, ValueListItem547, ValueListItem548, ValueListItem549, ValueListItem550, ValueListItem551, ValueListItem552, ValueListItem553, ValueListItem554, ValueListItem555, ValueListItem556, ValueListItem557, ValueListItem558, ValueListItem559, ValueListItem560, ValueListItem561, ValueListItem562})
        Me.ucbePr1.Location = New System.Drawing.Point(32, 172)
        Me.ucbePr1.Name = "ucbePr1"
        Me.ucbePr1.NullText = "0"
        Me.ucbePr1.Size = New System.Drawing.Size(50, 21)
        Me.ucbePr1.TabIndex = 5
        Me.ucbePr1.Text = "0"
        '
        'lblGuetlang
        '
        Me.lblGuetlang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuetlang.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGuetlang.Location = New System.Drawing.Point(184, 31)
        Me.lblGuetlang.Name = "lblGuetlang"
        Me.lblGuetlang.Size = New System.Drawing.Size(64, 21)
        Me.lblGuetlang.TabIndex = 132
        Me.lblGuetlang.Text = "Gütelänge"
        Me.lblGuetlang.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLang2
        '
        Me.lblLang2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLang2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLang2.Location = New System.Drawing.Point(280, 149)
        Me.lblLang2.Name = "lblLang2"
        Me.lblLang2.Size = New System.Drawing.Size(64, 16)
        Me.lblLang2.TabIndex = 89
        Me.lblLang2.Text = "Länge (m) :"
        Me.lblLang2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGut3
        '
        Me.lblGut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGut3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGut3.Location = New System.Drawing.Point(352, 149)
        Me.lblGut3.Name = "lblGut3"
        Me.lblGut3.Size = New System.Drawing.Size(50, 16)
        Me.lblGut3.TabIndex = 88
        Me.lblGut3.Text = "3. Güte :"
        Me.lblGut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblgut2
        '
        Me.lblgut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgut2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblgut2.Location = New System.Drawing.Point(232, 149)
        Me.lblgut2.Name = "lblgut2"
        Me.lblgut2.Size = New System.Drawing.Size(48, 16)
        Me.lblgut2.TabIndex = 87
        Me.lblgut2.Text = "2. Güte :"
        Me.lblgut2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGutPr1
        '
        Me.lblGutPr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGutPr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGutPr1.Location = New System.Drawing.Point(48, 149)
        Me.lblGutPr1.Name = "lblGutPr1"
        Me.lblGutPr1.Size = New System.Drawing.Size(32, 16)
        Me.lblGutPr1.TabIndex = 84
        Me.lblGutPr1.Text = "N %"
        Me.lblGutPr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGut1
        '
        Me.lblGut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGut1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGut1.Location = New System.Drawing.Point(104, 149)
        Me.lblGut1.Name = "lblGut1"
        Me.lblGut1.Size = New System.Drawing.Size(48, 16)
        Me.lblGut1.TabIndex = 66
        Me.lblGut1.Text = "1. Güte :"
        Me.lblGut1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbllang1
        '
        Me.lbllang1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllang1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllang1.Location = New System.Drawing.Point(152, 149)
        Me.lbllang1.Name = "lbllang1"
        Me.lbllang1.Size = New System.Drawing.Size(64, 16)
        Me.lbllang1.TabIndex = 51
        Me.lbllang1.Text = "Länge (m) :"
        Me.lbllang1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14.Location = New System.Drawing.Point(32, 157)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(376, 20)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "___________________________________________________________________________________________________________"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTeilk
        '
        Me.lblTeilk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeilk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTeilk.Location = New System.Drawing.Point(8, 125)
        Me.lblTeilk.Name = "lblTeilk"
        Me.lblTeilk.Size = New System.Drawing.Size(82, 32)
        Me.lblTeilk.TabIndex = 86
        Me.lblTeilk.Text = "Teilkollektiv:"
        Me.lblTeilk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btndelBHD
        '
        Me.btndelBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndelBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndelBHD.Location = New System.Drawing.Point(8, 100)
        Me.btndelBHD.Name = "btndelBHD"
        Me.btndelBHD.Size = New System.Drawing.Size(82, 24)
        Me.btndelBHD.TabIndex = 36
        Me.btndelBHD.Text = "B&HD löschen  "
        Me.btndelBHD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnnewBHD
        '
        Me.btnnewBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnewBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnnewBHD.Location = New System.Drawing.Point(8, 73)
        Me.btnnewBHD.Name = "btnnewBHD"
        Me.btnnewBHD.Size = New System.Drawing.Size(82, 24)
        Me.btnnewBHD.TabIndex = 35
        Me.btnnewBHD.Text = "  &BHD neu"
        Me.btnnewBHD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(87, 149)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(8, 120)
        Me.PictureBox2.TabIndex = 130
        Me.PictureBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(208, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(0, 168)
        Me.GroupBox1.TabIndex = 128
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'lbln2
        '
        Me.lbln2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbln2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbln2.Location = New System.Drawing.Point(8, 197)
        Me.lbln2.Name = "lbln2"
        Me.lbln2.Size = New System.Drawing.Size(24, 21)
        Me.lbln2.TabIndex = 127
        Me.lbln2.Text = "2."
        Me.lbln2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbln3
        '
        Me.lbln3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbln3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbln3.Location = New System.Drawing.Point(8, 222)
        Me.lbln3.Name = "lbln3"
        Me.lbln3.Size = New System.Drawing.Size(24, 21)
        Me.lbln3.TabIndex = 126
        Me.lbln3.Text = "3."
        Me.lbln3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbln4
        '
        Me.lbln4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbln4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbln4.Location = New System.Drawing.Point(8, 247)
        Me.lbln4.Name = "lbln4"
        Me.lbln4.Size = New System.Drawing.Size(24, 21)
        Me.lbln4.TabIndex = 125
        Me.lbln4.Text = "4."
        Me.lbln4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbln1
        '
        Me.lbln1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbln1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbln1.Location = New System.Drawing.Point(8, 172)
        Me.lbln1.Name = "lbln1"
        Me.lbln1.Size = New System.Drawing.Size(24, 21)
        Me.lbln1.TabIndex = 124
        Me.lbln1.Text = "1."
        Me.lbln1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblGBHDshow)
        Me.Panel1.Controls.Add(Me.uneBHD)
        Me.Panel1.Controls.Add(Me.lblBHD)
        Me.Panel1.Controls.Add(Me.ucbGutBHDVor)
        Me.Panel1.Location = New System.Drawing.Point(8, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 32)
        Me.Panel1.TabIndex = 123
        '
        'lblGBHDshow
        '
        Me.lblGBHDshow.BackColor = System.Drawing.Color.White
        Me.lblGBHDshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGBHDshow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGBHDshow.Location = New System.Drawing.Point(88, 4)
        Me.lblGBHDshow.Name = "lblGBHDshow"
        Me.lblGBHDshow.Size = New System.Drawing.Size(54, 16)
        Me.lblGBHDshow.TabIndex = 38
        Me.lblGBHDshow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneBHD
        '
        Appearance99.BackColor = System.Drawing.Color.White
        Appearance99.BackColor2 = System.Drawing.Color.White
        Appearance99.BackColorDisabled = System.Drawing.Color.White
        Appearance99.BackColorDisabled2 = System.Drawing.Color.White
        Appearance99.BackGradientAlignment = Infragistics.Win.GradientAlignment.Client
        Appearance99.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance99.BorderColor = System.Drawing.Color.Transparent
        Appearance99.BorderColor3DBase = System.Drawing.SystemColors.Control
        Appearance99.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.uneBHD.Appearance = Appearance99
        Me.uneBHD.BackColor = System.Drawing.Color.White
        Me.uneBHD.BorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.uneBHD.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.uneBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneBHD.Location = New System.Drawing.Point(88, 3)
        Me.uneBHD.MaskInput = "nnnn"
        Me.uneBHD.MinValue = 0
        Me.uneBHD.Name = "uneBHD"
        Me.uneBHD.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneBHD.Size = New System.Drawing.Size(48, 19)
        Me.uneBHD.TabIndex = 4
        Me.uneBHD.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.uneBHD.Value = 999
        '
        'lblBHD
        '
        Me.lblBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBHD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBHD.Location = New System.Drawing.Point(8, 3)
        Me.lblBHD.Name = "lblBHD"
        Me.lblBHD.Size = New System.Drawing.Size(72, 16)
        Me.lblBHD.TabIndex = 17
        Me.lblBHD.Text = "bis BHD cm :"
        Me.lblBHD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbGutBHDVor
        '
        Appearance100.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbGutBHDVor.Appearance = Appearance100
        Me.ucbGutBHDVor.CheckedListSettings.CheckStateMember = ""
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbGutBHDVor.DisplayLayout.Appearance = Appearance101
        UltraGridColumn102.Header.VisiblePosition = 0
        UltraGridColumn102.Hidden = True
        UltraGridColumn103.Header.VisiblePosition = 2
        UltraGridColumn103.Hidden = True
        UltraGridColumn104.Header.VisiblePosition = 3
        UltraGridColumn104.Hidden = True
        UltraGridColumn105.DefaultCellValue = "999"
        UltraGridColumn105.Header.Caption = "BHD"
        UltraGridColumn105.Header.VisiblePosition = 5
        UltraGridColumn105.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Integer]
        UltraGridColumn106.Header.VisiblePosition = 1
        UltraGridColumn106.Hidden = True
        UltraGridColumn107.Header.VisiblePosition = 4
        UltraGridColumn107.Hidden = True
        UltraGridBand12.Columns.AddRange(New Object() {UltraGridColumn102, UltraGridColumn103, UltraGridColumn104, UltraGridColumn105, UltraGridColumn106, UltraGridColumn107})
        Me.ucbGutBHDVor.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.ucbGutBHDVor.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbGutBHDVor.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Me.ucbGutBHDVor.DisplayLayout.Override.CellAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Me.ucbGutBHDVor.DisplayLayout.Override.RowAppearance = Appearance103
        Me.ucbGutBHDVor.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbGutBHDVor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbGutBHDVor.Location = New System.Drawing.Point(88, 3)
        Me.ucbGutBHDVor.Name = "ucbGutBHDVor"
        Me.ucbGutBHDVor.Size = New System.Drawing.Size(72, 23)
        Me.ucbGutBHDVor.SyncWithCurrencyManager = True
        Me.ucbGutBHDVor.TabIndex = 37
        Me.ucbGutBHDVor.Visible = False
        '
        'ucbelang41
        '
        Appearance104.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbelang41.Appearance = Appearance104
        Me.ucbelang41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem563.DataValue = CType(0D, Decimal)
        ValueListItem563.DisplayText = ""
        ValueListItem564.DataValue = CType(1D, Decimal)
        ValueListItem564.DisplayText = ""
        ValueListItem565.DataValue = CType(2D, Decimal)
        ValueListItem565.DisplayText = ""
        ValueListItem566.DataValue = CType(3D, Decimal)
        ValueListItem566.DisplayText = ""
        ValueListItem567.DataValue = CType(4D, Decimal)
        ValueListItem567.DisplayText = ""
        ValueListItem568.DataValue = CType(5D, Decimal)
        ValueListItem569.DataValue = CType(6D, Decimal)
        ValueListItem570.DataValue = CType(7D, Decimal)
        ValueListItem571.DataValue = CType(8D, Decimal)
        ValueListItem572.DataValue = CType(9D, Decimal)
        ValueListItem573.DataValue = CType(10D, Decimal)
        ValueListItem574.DataValue = CType(11D, Decimal)
        ValueListItem575.DataValue = CType(12D, Decimal)
        ValueListItem576.DataValue = CType(13D, Decimal)
        ValueListItem577.DataValue = CType(14D, Decimal)
        ValueListItem578.DataValue = CType(15D, Decimal)
        ValueListItem579.DataValue = CType(16D, Decimal)
        ValueListItem580.DataValue = CType(17D, Decimal)
        ValueListItem581.DataValue = CType(18D, Decimal)
        ValueListItem582.DataValue = CType(19D, Decimal)
        ValueListItem583.DataValue = CType(20D, Decimal)
        ValueListItem584.DataValue = CType(21D, Decimal)
        ValueListItem585.DataValue = CType(22D, Decimal)
        ValueListItem586.DataValue = CType(23D, Decimal)
        ValueListItem587.DataValue = CType(24D, Decimal)
        ValueListItem588.DataValue = CType(25D, Decimal)
        ValueListItem589.DataValue = CType(26D, Decimal)
        ValueListItem590.DataValue = CType(27D, Decimal)
        ValueListItem591.DataValue = CType(28D, Decimal)
        ValueListItem592.DataValue = CType(29D, Decimal)
        ValueListItem593.DataValue = CType(30D, Decimal)
        ValueListItem594.DataValue = CType(31D, Decimal)
        ValueListItem595.DataValue = CType(32D, Decimal)
        ValueListItem596.DataValue = CType(33D, Decimal)
        ValueListItem597.DataValue = CType(34D, Decimal)
        ValueListItem598.DataValue = CType(35D, Decimal)
        ValueListItem599.DataValue = CType(36D, Decimal)
        ValueListItem600.DataValue = CType(37D, Decimal)
        ValueListItem601.DataValue = CType(38D, Decimal)
        ValueListItem602.DataValue = CType(39D, Decimal)
        ValueListItem603.DataValue = CType(40D, Decimal)
        Me.ucbelang41.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem563, ValueListItem564, ValueListItem565, ValueListItem566, ValueListItem567, ValueListItem568, ValueListItem569, ValueListItem570, ValueListItem571, ValueListItem572, ValueListItem573, ValueListItem574, ValueListItem575, ValueListItem576, ValueListItem577, ValueListItem578, ValueListItem579, ValueListItem580, ValueListItem581, ValueListItem582, ValueListItem583, ValueListItem584, ValueListItem585, ValueListItem586, ValueListItem587, ValueListItem588, ValueListItem589, ValueListItem590, ValueListItem591, ValueListItem592, ValueListItem593, ValueListItem594, ValueListItem595, ValueListItem596, ValueListItem597, ValueListItem598, ValueListItem599, ValueListItem600, ValueListItem601, ValueListItem602, ValueListItem603})
        Me.ucbelang41.Location = New System.Drawing.Point(160, 247)
        Me.ucbelang41.Name = "ucbelang41"
        Me.ucbelang41.NullText = "0"
        Me.ucbelang41.Size = New System.Drawing.Size(50, 21)
        Me.ucbelang41.TabIndex = 25
        Me.ucbelang41.Text = "0"
        '
        'ucbelang32
        '
        Appearance105.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbelang32.Appearance = Appearance105
        Me.ucbelang32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
