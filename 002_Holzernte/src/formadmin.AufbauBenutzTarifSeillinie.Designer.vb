Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim UltraGridLayout11 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefUGRP", -1)
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gruppe")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beschreibung")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Priorität")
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
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1User", -1)
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Loginname")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beschreibung")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gehört zur Gruppe", -1, "uddUGRP")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Passwort")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gilt ab")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gilt bis")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UStatus")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ULogin")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout12 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifSeillinie", -1)
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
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
        Dim UltraGridLayout13 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand16 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout11.Appearance = Appearance19
        UltraGridColumn23.DefaultCellValue = "0"
        UltraGridColumn23.Header.VisiblePosition = 0
        UltraGridColumn23.MaskInput = ""
        UltraGridColumn23.Width = 63
        UltraGridColumn24.Header.VisiblePosition = 1
        UltraGridColumn24.Width = 339
        UltraGridBand11.Columns.AddRange(New Object() {UltraGridColumn23, UltraGridColumn24})
        UltraGridLayout11.BandsSerializer.Add(UltraGridBand11)
        UltraGridLayout11.Key = "test"
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance20.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout11.Override.ActiveRowAppearance = Appearance20
        UltraGridLayout11.Override.AllowAddNew = CType(8, Infragistics.Win.UltraWinGrid.AllowAddNew)
        UltraGridLayout11.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout11.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout11.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance21.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout11.Override.CardAreaAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout11.Override.DataErrorRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout11.Override.DataErrorRowSelectorAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout11.Override.RowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Highlight
        Appearance25.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout11.Override.SelectedCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Info
        Appearance26.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout11.Override.SelectedRowAppearance = Appearance26
        UltraGridLayout11.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout11.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance27.BackColor = System.Drawing.SystemColors.Info
        Appearance27.ForeColor = System.Drawing.Color.Black
        UltraGridLayout11.Override.TemplateAddRowAppearance = Appearance27
        Me.ugrUmrechn.Layouts.Add(UltraGridLayout11)
        Me.ugrUmrechn.Location = New System.Drawing.Point(24, 24)
        Me.ugrUmrechn.Name = "ugrUmrechn"
        Me.ugrUmrechn.Size = New System.Drawing.Size(784, 514)
        Me.ugrUmrechn.TabIndex = 9
        Me.ugrUmrechn.Text = "Verwaltung der Umrechnungseinheiten"
        Me.ugrUmrechn.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgBenutz
        '
        Me.tbpgBenutz.BackColor = System.Drawing.Color.Transparent
        Me.tbpgBenutz.Controls.Add(Me.utxtpass)
        Me.tbpgBenutz.Controls.Add(Me.btnPrinttbpgBenutz)
        Me.tbpgBenutz.Controls.Add(Me.btnExceltbpgBenutz)
        Me.tbpgBenutz.Controls.Add(Me.uddUGRP)
        Me.tbpgBenutz.Controls.Add(Me.ugrBenutz)
        Me.tbpgBenutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpgBenutz.Location = New System.Drawing.Point(4, 58)
        Me.tbpgBenutz.Name = "tbpgBenutz"
        Me.tbpgBenutz.Size = New System.Drawing.Size(992, 592)
        Me.tbpgBenutz.TabIndex = 0
        Me.tbpgBenutz.Text = "Benutzer"
        Me.tbpgBenutz.UseVisualStyleBackColor = True
        '
        'utxtpass
        '
        Me.utxtpass.Location = New System.Drawing.Point(224, 256)
        Me.utxtpass.Name = "utxtpass"
        Me.utxtpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.utxtpass.Size = New System.Drawing.Size(100, 21)
        Me.utxtpass.TabIndex = 24
        Me.utxtpass.Text = "txpassw"
        Me.utxtpass.Visible = False
        '
        'btnPrinttbpgBenutz
        '
        Me.btnPrinttbpgBenutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgBenutz.Image = CType(resources.GetObject("btnPrinttbpgBenutz.Image"), System.Drawing.Image)
        Me.btnPrinttbpgBenutz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgBenutz.Location = New System.Drawing.Point(892, 553)
        Me.btnPrinttbpgBenutz.Name = "btnPrinttbpgBenutz"
        Me.btnPrinttbpgBenutz.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgBenutz.TabIndex = 22
        Me.btnPrinttbpgBenutz.Text = "drucken"
        '
        'btnExceltbpgBenutz
        '
        Me.btnExceltbpgBenutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgBenutz.Image = CType(resources.GetObject("btnExceltbpgBenutz.Image"), System.Drawing.Image)
        Me.btnExceltbpgBenutz.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgBenutz.Location = New System.Drawing.Point(794, 553)
        Me.btnExceltbpgBenutz.Name = "btnExceltbpgBenutz"
        Me.btnExceltbpgBenutz.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgBenutz.TabIndex = 21
        Me.btnExceltbpgBenutz.Text = "Excel Export"
        Me.btnExceltbpgBenutz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddUGRP
        '
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddUGRP.DisplayLayout.Appearance = Appearance28
        UltraGridColumn25.Header.VisiblePosition = 0
        UltraGridColumn26.Header.VisiblePosition = 1
        UltraGridColumn27.Header.VisiblePosition = 2
        UltraGridBand12.Columns.AddRange(New Object() {UltraGridColumn25, UltraGridColumn26, UltraGridColumn27})
        Me.uddUGRP.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.uddUGRP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.uddUGRP.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddUGRP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.uddUGRP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddUGRP.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.uddUGRP.DisplayLayout.MaxColScrollRegions = 1
        Me.uddUGRP.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddUGRP.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddUGRP.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.uddUGRP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddUGRP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.uddUGRP.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddUGRP.DisplayLayout.Override.CellAppearance = Appearance35
        Me.uddUGRP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddUGRP.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.uddUGRP.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.TextHAlignAsString = "Left"
        Me.uddUGRP.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.uddUGRP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddUGRP.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.uddUGRP.DisplayLayout.Override.RowAppearance = Appearance38
        Me.uddUGRP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddUGRP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.uddUGRP.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddUGRP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddUGRP.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddUGRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddUGRP.Location = New System.Drawing.Point(456, 232)
        Me.uddUGRP.Name = "uddUGRP"
        Me.uddUGRP.Size = New System.Drawing.Size(256, 128)
        Me.uddUGRP.TabIndex = 23
        Me.uddUGRP.Text = "UltraDropDown1"
        Me.uddUGRP.Visible = False
        '
        'ugrBenutz
        '
        Me.ugrBenutz.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance40.BackColor = System.Drawing.SystemColors.Control
        Appearance40.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrBenutz.DisplayLayout.Appearance = Appearance40
        Me.ugrBenutz.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn28.Header.VisiblePosition = 0
        UltraGridColumn29.Header.VisiblePosition = 1
        UltraGridColumn30.Header.VisiblePosition = 2
        UltraGridColumn30.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn31.Header.VisiblePosition = 3
        UltraGridColumn32.Header.VisiblePosition = 4
        UltraGridColumn32.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Date
        UltraGridColumn33.Header.VisiblePosition = 5
        UltraGridColumn33.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Date
        UltraGridColumn34.Header.VisiblePosition = 6
        UltraGridColumn35.Header.VisiblePosition = 7
        UltraGridBand13.Columns.AddRange(New Object() {UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35})
        Me.ugrBenutz.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Appearance41.FontData.BoldAsString = "True"
        Me.ugrBenutz.DisplayLayout.CaptionAppearance = Appearance41
        Appearance42.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrBenutz.DisplayLayout.Override.ActiveCellAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BorderColor = System.Drawing.Color.Gray
        Appearance43.ForeColor = System.Drawing.Color.Blue
        Appearance43.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrBenutz.DisplayLayout.Override.ActiveRowAppearance = Appearance43
        Me.ugrBenutz.DisplayLayout.Override.AllowAddNew = CType(8, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.ugrBenutz.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrBenutz.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrBenutz.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.ugrBenutz.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Appearance45.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrBenutz.DisplayLayout.Override.CellAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBenutz.DisplayLayout.Override.DataErrorRowAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBenutz.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance47
        Me.ugrBenutz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.ugrBenutz.DisplayLayout.Override.RowAppearance = Appearance48
        Me.ugrBenutz.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance49.BackColor = System.Drawing.SystemColors.Highlight
        Appearance49.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance49.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrBenutz.DisplayLayout.Override.SelectedCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.SystemColors.Info
        Appearance50.ForeColor = System.Drawing.Color.Blue
        Me.ugrBenutz.DisplayLayout.Override.SelectedRowAppearance = Appearance50
        Me.ugrBenutz.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrBenutz.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance51.BackColor = System.Drawing.SystemColors.Info
        Appearance51.ForeColor = System.Drawing.Color.Black
        Me.ugrBenutz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.ugrBenutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance52.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout12.Appearance = Appearance52
        UltraGridColumn36.DefaultCellValue = "0"
        UltraGridColumn36.Header.VisiblePosition = 0
        UltraGridColumn36.MaskInput = ""
        UltraGridColumn36.Width = 63
        UltraGridColumn37.Header.VisiblePosition = 1
        UltraGridColumn37.Width = 339
        UltraGridBand14.Columns.AddRange(New Object() {UltraGridColumn36, UltraGridColumn37})
        UltraGridLayout12.BandsSerializer.Add(UltraGridBand14)
        UltraGridLayout12.Key = "test"
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance53.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout12.Override.ActiveRowAppearance = Appearance53
        UltraGridLayout12.Override.AllowAddNew = CType(8, Infragistics.Win.UltraWinGrid.AllowAddNew)
        UltraGridLayout12.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout12.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout12.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance54.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout12.Override.CardAreaAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout12.Override.DataErrorRowAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout12.Override.DataErrorRowSelectorAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout12.Override.RowAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.SystemColors.Highlight
        Appearance58.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout12.Override.SelectedCellAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.SystemColors.Info
        Appearance59.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout12.Override.SelectedRowAppearance = Appearance59
        UltraGridLayout12.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout12.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance60.BackColor = System.Drawing.SystemColors.Info
        Appearance60.ForeColor = System.Drawing.Color.Black
        UltraGridLayout12.Override.TemplateAddRowAppearance = Appearance60
        Me.ugrBenutz.Layouts.Add(UltraGridLayout12)
        Me.ugrBenutz.Location = New System.Drawing.Point(24, 24)
        Me.ugrBenutz.Name = "ugrBenutz"
        Me.ugrBenutz.Size = New System.Drawing.Size(956, 508)
        Me.ugrBenutz.TabIndex = 16
        Me.ugrBenutz.Text = "Benutzer verwalten"
        Me.ugrBenutz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgTarSeil
        '
        Me.tbpgTarSeil.Controls.Add(Me.btnPrinttbpgTSL)
        Me.tbpgTarSeil.Controls.Add(Me.btnExceltbpgTSL)
        Me.tbpgTarSeil.Controls.Add(Me.ugrTarifSeillinie)
        Me.tbpgTarSeil.Location = New System.Drawing.Point(4, 58)
        Me.tbpgTarSeil.Name = "tbpgTarSeil"
        Me.tbpgTarSeil.Size = New System.Drawing.Size(992, 592)
        Me.tbpgTarSeil.TabIndex = 33
        Me.tbpgTarSeil.Text = "Tarif Seillinie"
        Me.tbpgTarSeil.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgTSL
        '
        Me.btnPrinttbpgTSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgTSL.Image = CType(resources.GetObject("btnPrinttbpgTSL.Image"), System.Drawing.Image)
        Me.btnPrinttbpgTSL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgTSL.Location = New System.Drawing.Point(884, 555)
        Me.btnPrinttbpgTSL.Name = "btnPrinttbpgTSL"
        Me.btnPrinttbpgTSL.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgTSL.TabIndex = 86
        Me.btnPrinttbpgTSL.Text = "drucken"
        '
        'btnExceltbpgTSL
        '
        Me.btnExceltbpgTSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgTSL.Image = CType(resources.GetObject("btnExceltbpgTSL.Image"), System.Drawing.Image)
        Me.btnExceltbpgTSL.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgTSL.Location = New System.Drawing.Point(786, 555)
        Me.btnExceltbpgTSL.Name = "btnExceltbpgTSL"
        Me.btnExceltbpgTSL.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgTSL.TabIndex = 85
        Me.btnExceltbpgTSL.Text = "Excel Export"
        Me.btnExceltbpgTSL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrTarifSeillinie
        '
        Me.ugrTarifSeillinie.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrTarifSeillinie.DisplayLayout.Appearance = Appearance61
        Me.ugrTarifSeillinie.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn38.Header.Caption = "IDStdLohn"
        UltraGridColumn38.Header.VisiblePosition = 0
        UltraGridColumn38.Width = 73
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn39.Header.VisiblePosition = 1
        UltraGridBand15.Columns.AddRange(New Object() {UltraGridColumn38, UltraGridColumn39})
        Me.ugrTarifSeillinie.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Appearance62.FontData.BoldAsString = "True"
        Me.ugrTarifSeillinie.DisplayLayout.CaptionAppearance = Appearance62
        Appearance63.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrTarifSeillinie.DisplayLayout.Override.ActiveCellAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance64.BorderColor = System.Drawing.Color.Gray
        Appearance64.ForeColor = System.Drawing.Color.Blue
        Appearance64.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrTarifSeillinie.DisplayLayout.Override.ActiveRowAppearance = Appearance64
        Me.ugrTarifSeillinie.DisplayLayout.Override.AllowAddNew = CType(8, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.ugrTarifSeillinie.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrTarifSeillinie.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrTarifSeillinie.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Me.ugrTarifSeillinie.DisplayLayout.Override.CardAreaAppearance = Appearance65
        Appearance66.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrTarifSeillinie.DisplayLayout.Override.CellAppearance = Appearance66
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTarifSeillinie.DisplayLayout.Override.DataErrorRowAppearance = Appearance67
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTarifSeillinie.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance68
        Me.ugrTarifSeillinie.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Me.ugrTarifSeillinie.DisplayLayout.Override.RowAppearance = Appearance69
        Me.ugrTarifSeillinie.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance70.BackColor = System.Drawing.SystemColors.Highlight
        Appearance70.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance70.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrTarifSeillinie.DisplayLayout.Override.SelectedCellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.SystemColors.Info
        Appearance71.ForeColor = System.Drawing.Color.Blue
        Me.ugrTarifSeillinie.DisplayLayout.Override.SelectedRowAppearance = Appearance71
        Me.ugrTarifSeillinie.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrTarifSeillinie.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance72.BackColor = System.Drawing.SystemColors.Info
        Appearance72.ForeColor = System.Drawing.Color.Black
        Me.ugrTarifSeillinie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.ugrTarifSeillinie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance73.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout13.Appearance = Appearance73
        UltraGridColumn40.DefaultCellValue = "0"
        UltraGridColumn40.Header.VisiblePosition = 0
        UltraGridColumn40.MaskInput = ""
        UltraGridColumn40.Width = 63
        UltraGridColumn41.Header.VisiblePosition = 1
        UltraGridColumn41.Width = 339
        UltraGridBand16.Columns.AddRange(New Object() {UltraGridColumn40, UltraGridColumn41})
        UltraGridLayout13.BandsSerializer.Add(UltraGridBand16)
        UltraGridLayout13.Key = "test"
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance74.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout13.Override.ActiveRowAppearance = Appearance74
        UltraGridLayout13.Override.AllowAddNew = CType(8, Infragistics.Win.UltraWinGrid.AllowAddNew)
        UltraGridLayout13.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout13.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout13.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance75.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout13.Override.CardAreaAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout13.Override.DataErrorRowAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout13.Override.DataErrorRowSelectorAppearance = Appearance77
        Appearance78.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout13.Override.RowAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Appearance79.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout13.Override.SelectedCellAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.SystemColors.Info
        Appearance80.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout13.Override.SelectedRowAppearance = Appearance80
        UltraGridLayout13.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout13.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance81.BackColor = System.Drawing.SystemColors.Info
        Appearance81.ForeColor = System.Drawing.Color.Black
        UltraGridLayout13.Override.TemplateAddRowAppearance = Appearance81
        Me.ugrTarifSeillinie.Layouts.Add(UltraGridLayout13)
        Me.ugrTarifSeillinie.Location = New System.Drawing.Point(24, 24)
        Me.ugrTarifSeillinie.Name = "ugrTarifSeillinie"
        Me.ugrTarifSeillinie.Size = New System.Drawing.Size(436, 521)
        Me.ugrTarifSeillinie.TabIndex = 18
        Me.ugrTarifSeillinie.Text = "Seillinien-Tarife verwalten"
        Me.ugrTarifSeillinie.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgTarifSt
        '
        Me.tbpgTarifSt.Controls.Add(Me.uddEinheitStueck)
        Me.tbpgTarifSt.Controls.Add(Me.uddEinheitBezug)
        Me.tbpgTarifSt.Controls.Add(Me.uddMwST)
        Me.tbpgTarifSt.Controls.Add(Me.btnExceltbpgStk)
        Me.tbpgTarifSt.Controls.Add(Me.btnPrinttbpgStk)
        Me.tbpgTarifSt.Controls.Add(Me.ugrStk)
        Me.tbpgTarifSt.Location = New System.Drawing.Point(4, 58)
        Me.tbpgTarifSt.Name = "tbpgTarifSt"
        Me.tbpgTarifSt.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTarifSt.Size = New System.Drawing.Size(992, 592)
        Me.tbpgTarifSt.TabIndex = 34
        Me.tbpgTarifSt.Text = "Tarif Stueck"
        Me.tbpgTarifSt.UseVisualStyleBackColor = True
        '
        'uddEinheitStueck
        '
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddEinheitStueck.DisplayLayout.Appearance = Appearance82
        Me.uddEinheitStueck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddEinheitStueck.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEinheitStueck.DisplayLayout.GroupByBox.Appearance = Appearance83
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEinheitStueck.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance84
        Me.uddEinheitStueck.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance85.BackColor2 = System.Drawing.SystemColors.Control
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEinheitStueck.DisplayLayout.GroupByBox.PromptAppearance = Appearance85
        Me.uddEinheitStueck.DisplayLayout.MaxColScrollRegions = 1
        Me.uddEinheitStueck.DisplayLayout.MaxRowScrollRegions = 1
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddEinheitStueck.DisplayLayout.Override.ActiveCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.SystemColors.Highlight
        Appearance87.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddEinheitStueck.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.uddEinheitStueck.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitStueck.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Me.uddEinheitStueck.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Appearance89.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddEinheitStueck.DisplayLayout.Override.CellAppearance = Appearance89
        Me.uddEinheitStueck.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddEinheitStueck.DisplayLayout.Override.CellPadding = 0
        Appearance90.BackColor = System.Drawing.SystemColors.Control
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEinheitStueck.DisplayLayout.Override.GroupByRowAppearance = Appearance90
        Appearance91.TextHAlignAsString = "Left"
        Me.uddEinheitStueck.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.uddEinheitStueck.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddEinheitStueck.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitStueck.DisplayLayout.Override.RowAppearance = Appearance92
        Me.uddEinheitStueck.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance93.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddEinheitStueck.DisplayLayout.Override.TemplateAddRowAppearance = Appearance93
        Me.uddEinheitStueck.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddEinheitStueck.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddEinheitStueck.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddEinheitStueck.DisplayMember = "Folge"
        Me.uddEinheitStueck.Location = New System.Drawing.Point(425, 272)
        Me.uddEinheitStueck.Name = "uddEinheitStueck"
        Me.uddEinheitStueck.Size = New System.Drawing.Size(280, 128)
        Me.uddEinheitStueck.TabIndex = 135
        Me.uddEinheitStueck.Text = "UltraDropDown1"
        Me.uddEinheitStueck.ValueMember = "IDGQual"
        Me.uddEinheitStueck.Visible = False
        '
        'uddEinheitBezug
        '
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddEinheitBezug.DisplayLayout.Appearance = Appearance94
        Me.uddEinheitBezug.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddEinheitBezug.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEinheitBezug.DisplayLayout.GroupByBox.Appearance = Appearance95
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEinheitBezug.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance96
        Me.uddEinheitBezug.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance97.BackColor2 = System.Drawing.SystemColors.Control
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEinheitBezug.DisplayLayout.GroupByBox.PromptAppearance = Appearance97
        Me.uddEinheitBezug.DisplayLayout.MaxColScrollRegions = 1
        Me.uddEinheitBezug.DisplayLayout.MaxRowScrollRegions = 1
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddEinheitBezug.DisplayLayout.Override.ActiveCellAppearance = Appearance98
        Appearance99.BackColor = System.Drawing.SystemColors.Highlight
        Appearance99.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddEinheitBezug.DisplayLayout.Override.ActiveRowAppearance = Appearance99
        Me.uddEinheitBezug.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitBezug.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Me.uddEinheitBezug.DisplayLayout.Override.CardAreaAppearance = Appearance100
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Appearance101.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddEinheitBezug.DisplayLayout.Override.CellAppearance = Appearance101
        Me.uddEinheitBezug.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddEinheitBezug.DisplayLayout.Override.CellPadding = 0
        Appearance102.BackColor = System.Drawing.SystemColors.Control
        Appearance102.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance102.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEinheitBezug.DisplayLayout.Override.GroupByRowAppearance = Appearance102
        Appearance103.TextHAlignAsString = "Left"
        Me.uddEinheitBezug.DisplayLayout.Override.HeaderAppearance = Appearance103
        Me.uddEinheitBezug.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddEinheitBezug.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitBezug.DisplayLayout.Override.RowAppearance = Appearance104
        Me.uddEinheitBezug.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddEinheitBezug.DisplayLayout.Override.TemplateAddRowAppearance = Appearance105
        Me.uddEinheitBezug.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddEinheitBezug.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddEinheitBezug.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddEinheitBezug.DisplayMember = "Folge"
        Me.uddEinheitBezug.Location = New System.Drawing.Point(404, 259)
        Me.uddEinheitBezug.Name = "uddEinheitBezug"
        Me.uddEinheitBezug.Size = New System.Drawing.Size(280, 128)
        Me.uddEinheitBezug.TabIndex = 134
        Me.uddEinheitBezug.Text = "UltraDropDown1"
        Me.uddEinheitBezug.ValueMember = "IDGQual"
        Me.uddEinheitBezug.Visible = False
        '
        'uddMwST
        '
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddMwST.DisplayLayout.Appearance = Appearance106
        Me.uddMwST.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddMwST.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    End Sub

End Class
