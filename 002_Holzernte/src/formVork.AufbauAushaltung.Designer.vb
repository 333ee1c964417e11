Partial Class formVork
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout2 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM3GueteLaenge", -1)
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGLang")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Laenge")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Proz")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM3GueteQual", -1)
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Qualität")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem53 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem55 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem60 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem61 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem62 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem63 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem64 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem65 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem66 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem67 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem68 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem69 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem70 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem71 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem72 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem73 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem74 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem75 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem76 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem77 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem78 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem79 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem80 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem81 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem82 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem83 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem84 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem85 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem86 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem87 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem88 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem89 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem90 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem91 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem92 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem93 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem94 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem95 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem96 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem97 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem98 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem99 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem100 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem101 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem102 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem103 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem104 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem105 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem106 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem107 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem108 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem109 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem110 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem111 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem112 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem113 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem114 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem115 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem116 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem117 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem118 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem119 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem120 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem121 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem122 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem123 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem124 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem125 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem126 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem127 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem128 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem129 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem130 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem131 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem132 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem133 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem134 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Appearance37.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrBHDuH.DisplayLayout.Override.CellAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBHDuH.DisplayLayout.Override.DataErrorRowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrBHDuH.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance39
        Me.ugrBHDuH.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.ugrBHDuH.DisplayLayout.Override.RowAppearance = Appearance40
        Me.ugrBHDuH.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrBHDuH.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugrBHDuH.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance41.BackColor = System.Drawing.SystemColors.Info
        Appearance41.ForeColor = System.Drawing.Color.Black
        Me.ugrBHDuH.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.ugrBHDuH.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrBHDuH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout2.Appearance = Appearance46
        UltraGridColumn66.DefaultCellValue = "0"
        UltraGridColumn66.Header.VisiblePosition = 0
        UltraGridColumn66.MaskInput = ""
        UltraGridColumn66.Width = 63
        UltraGridColumn67.Header.VisiblePosition = 1
        UltraGridColumn67.Width = 339
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn66, UltraGridColumn67})
        UltraGridLayout2.BandsSerializer.Add(UltraGridBand1)
        UltraGridLayout2.Key = "test"
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance47.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout2.Override.ActiveRowAppearance = Appearance47
        UltraGridLayout2.Override.AllowAddNew = CType(8, Infragistics.Win.UltraWinGrid.AllowAddNew)
        UltraGridLayout2.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout2.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout2.Override.BorderStyleHeader = CType(6, Infragistics.Win.UIElementBorderStyle)
        Appearance48.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout2.Override.CardAreaAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout2.Override.DataErrorRowAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout2.Override.DataErrorRowSelectorAppearance = Appearance50
        Appearance51.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout2.Override.RowAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.SystemColors.Highlight
        Appearance52.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout2.Override.SelectedCellAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.Info
        Appearance53.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout2.Override.SelectedRowAppearance = Appearance53
        UltraGridLayout2.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout2.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance54.BackColor = System.Drawing.SystemColors.Info
        Appearance54.ForeColor = System.Drawing.Color.Black
        UltraGridLayout2.Override.TemplateAddRowAppearance = Appearance54
        Me.ugrBHDuH.Layouts.Add(UltraGridLayout2)
        Me.ugrBHDuH.Location = New System.Drawing.Point(8, 8)
        Me.ugrBHDuH.Name = "ugrBHDuH"
        Me.ugrBHDuH.Size = New System.Drawing.Size(971, 229)
        Me.ugrBHDuH.TabIndex = 1
        Me.ugrBHDuH.Text = "Übersicht und Auswahl der Baumarten:"
        Me.ugrBHDuH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnDelBaKolltbpgBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelBaKolltbpgBHD.Image = CType(resources.GetObject("btnDelBaKolltbpgBHD.Image"), System.Drawing.Image)
        Me.btnDelBaKolltbpgBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelBaKolltbpgBHD.Location = New System.Drawing.Point(336, 524)
        Me.btnDelBaKolltbpgBHD.Name = "btnDelBaKolltbpgBHD"
        Me.btnDelBaKolltbpgBHD.Size = New System.Drawing.Size(152, 23)
        Me.btnDelBaKolltbpgBHD.TabIndex = 66
        Me.btnDelBaKolltbpgBHD.Text = "     löschen &Baumart-Kollektiv  "
        Me.btnDelBaKolltbpgBHD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrinttbpgvorkBHD.Image = CType(resources.GetObject("btnPrinttbpgvorkBHD.Image"), System.Drawing.Image)
        Me.btnPrinttbpgvorkBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgvorkBHD.Location = New System.Drawing.Point(885, 523)
        Me.btnPrinttbpgvorkBHD.Name = "btnPrinttbpgvorkBHD"
        Me.btnPrinttbpgvorkBHD.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgvorkBHD.TabIndex = 65
        Me.btnPrinttbpgvorkBHD.Text = "drucken"
        Me.btnExceltbpgvorkBHD.Image = CType(resources.GetObject("btnExceltbpgvorkBHD.Image"), System.Drawing.Image)
        Me.btnExceltbpgvorkBHD.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgvorkBHD.Location = New System.Drawing.Point(785, 523)
        Me.btnExceltbpgvorkBHD.Name = "btnExceltbpgvorkBHD"
        Me.btnExceltbpgvorkBHD.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgvorkBHD.TabIndex = 64
        Me.btnExceltbpgvorkBHD.Text = "Excel Export"
        Me.btnExceltbpgvorkBHD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeltbpgBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeltbpgBHD.Image = CType(resources.GetObject("btnDeltbpgBHD.Image"), System.Drawing.Image)
        Me.btnDeltbpgBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeltbpgBHD.Location = New System.Drawing.Point(216, 524)
        Me.btnDeltbpgBHD.Name = "btnDeltbpgBHD"
        Me.btnDeltbpgBHD.Size = New System.Drawing.Size(112, 23)
        Me.btnDeltbpgBHD.TabIndex = 22
        Me.btnDeltbpgBHD.Text = "     &löschen Baumart  "
        Me.btnDeltbpgBHD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewtbpgBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewtbpgBHD.Image = CType(resources.GetObject("btnNewtbpgBHD.Image"), System.Drawing.Image)
        Me.btnNewtbpgBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewtbpgBHD.Location = New System.Drawing.Point(112, 524)
        Me.btnNewtbpgBHD.Name = "btnNewtbpgBHD"
        Me.btnNewtbpgBHD.Size = New System.Drawing.Size(96, 23)
        Me.btnNewtbpgBHD.TabIndex = 21
        Me.btnNewtbpgBHD.Text = "&neue Baumart"
        Me.btnNewtbpgBHD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSavetbpgBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavetbpgBHD.Image = CType(resources.GetObject("btnSavetbpgBHD.Image"), System.Drawing.Image)
        Me.btnSavetbpgBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSavetbpgBHD.Location = New System.Drawing.Point(16, 523)
        Me.btnSavetbpgBHD.Name = "btnSavetbpgBHD"
        Me.btnSavetbpgBHD.Size = New System.Drawing.Size(88, 24)
        Me.btnSavetbpgBHD.TabIndex = 20
        Me.btnSavetbpgBHD.Text = "      &speichern"
        Me.tbpgvorGut.Controls.Add(Me.Label7)
        Me.tbpgvorGut.Controls.Add(Me.btncopyGuttbpgVork)
        Me.tbpgvorGut.Controls.Add(Me.uneKollG)
        Me.tbpgvorGut.Controls.Add(Me.uddGuetelang)
        Me.tbpgvorGut.Controls.Add(Me.ucbGutBA)
        Me.tbpgvorGut.Controls.Add(Me.lblKolln)
        Me.tbpgvorGut.Controls.Add(Me.ucbgutQual)
        Me.tbpgvorGut.Controls.Add(Me.btnSavetbpgvorkgut)
        Me.tbpgvorGut.Controls.Add(Me.btnchoosetbpgvorkgut)
        Me.tbpgvorGut.Controls.Add(Me.btnworktbpgVorkGut)
        Me.tbpgvorGut.Controls.Add(Me.lblmHoeh)
        Me.tbpgvorGut.Controls.Add(Me.lblmHoeheG)
        Me.tbpgvorGut.Controls.Add(Me.grpAushaltung)
        Me.tbpgvorGut.Controls.Add(Me.lblBag)
        Me.tbpgvorGut.Controls.Add(Me.uddGutGuete)
        Me.tbpgvorGut.Controls.Add(Me.uddGutIL)
        Me.tbpgvorGut.Controls.Add(Me.btnExceltbpgvorkgut)
        Me.tbpgvorGut.Controls.Add(Me.btnPrinttbpgvorkgut)
        Me.tbpgvorGut.Controls.Add(Me.ugrGutIL)
        Me.tbpgvorGut.Controls.Add(Me.grpTeilkoll)
        Me.tbpgvorGut.Controls.Add(Me.ucbgutqualHK)
        Me.tbpgvorGut.Controls.Add(Me.lblGutQual)
        Me.tbpgvorGut.Controls.Add(Me.ugrGute)
        Me.tbpgvorGut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpgvorGut.Location = New System.Drawing.Point(4, 22)
        Me.tbpgvorGut.Name = "tbpgvorGut"
        Me.tbpgvorGut.Size = New System.Drawing.Size(985, 554)
        Me.tbpgvorGut.TabIndex = 6
        Me.tbpgvorGut.Text = "Aushaltung u. Güte"
        Me.tbpgvorGut.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(416, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 21)
        Me.Label7.TabIndex = 154
        Me.Label7.Text = "(m)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btncopyGuttbpgVork
        '
        Me.btncopyGuttbpgVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncopyGuttbpgVork.Image = CType(resources.GetObject("btncopyGuttbpgVork.Image"), System.Drawing.Image)
        Me.btncopyGuttbpgVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncopyGuttbpgVork.Location = New System.Drawing.Point(544, 523)
        Me.btncopyGuttbpgVork.Name = "btncopyGuttbpgVork"
        Me.btncopyGuttbpgVork.Size = New System.Drawing.Size(152, 24)
        Me.btncopyGuttbpgVork.TabIndex = 153
        Me.btncopyGuttbpgVork.Text = "   &Güte-Vorgaben kopieren      "
        Me.btncopyGuttbpgVork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uneKollG
        '
        Appearance55.BackColor = System.Drawing.Color.White
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackColorDisabled = System.Drawing.Color.White
        Appearance55.BackColorDisabled2 = System.Drawing.Color.White
        Appearance55.BackGradientAlignment = CType(2, Infragistics.Win.GradientAlignment)
        Appearance55.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance55.BorderColor = System.Drawing.Color.Transparent
        Appearance55.BorderColor3DBase = System.Drawing.SystemColors.Control
        Me.uneKollG.Appearance = Appearance55
        Me.uneKollG.BackColor = System.Drawing.Color.White
        Me.uneKollG.BorderStyle = CType(8, Infragistics.Win.UIElementBorderStyle)
        Me.uneKollG.Enabled = False
        Me.uneKollG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneKollG.Location = New System.Drawing.Point(168, 9)
        Me.uneKollG.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneKollG.MaskInput = "nnn"
        Me.uneKollG.MinValue = 0
        Me.uneKollG.Name = "uneKollG"
        Me.uneKollG.NullText = "0"
        Me.uneKollG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneKollG.ShowInkButton = CType(2, Infragistics.Win.ShowInkButton)
        Me.uneKollG.Size = New System.Drawing.Size(26, 19)
        Me.uneKollG.TabIndex = 152
        Me.uneKollG.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'uddGuetelang
        '
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.uddGuetelang.DisplayLayout.Appearance = Appearance56
        UltraGridColumn68.Header.VisiblePosition = 0
        UltraGridColumn68.Width = 58
        UltraGridColumn69.Header.VisiblePosition = 1
        UltraGridColumn69.Width = 81
        UltraGridColumn70.Header.VisiblePosition = 2
        UltraGridColumn71.Header.VisiblePosition = 3
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71})
        Me.uddGuetelang.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.uddGuetelang.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddGuetelang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddGuetelang.Location = New System.Drawing.Point(657, 144)
        Me.uddGuetelang.Name = "uddGuetelang"
        Me.uddGuetelang.Size = New System.Drawing.Size(248, 160)
        Me.uddGuetelang.TabIndex = 151
        Me.uddGuetelang.Visible = False
        '
        'ucbGutBA
        '
        Appearance57.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbGutBA.Appearance = Appearance57
        Me.ucbGutBA.CheckedListSettings.CheckStateMember = ""
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Appearance58.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbGutBA.DisplayLayout.Appearance = Appearance58
        Me.ucbGutBA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbGutBA.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.ucbGutBA.DisplayLayout.Override.CellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.ucbGutBA.DisplayLayout.Override.RowAppearance = Appearance60
        Me.ucbGutBA.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbGutBA.Enabled = False
        Me.ucbGutBA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbGutBA.Location = New System.Drawing.Point(48, 8)
        Me.ucbGutBA.Name = "ucbGutBA"
        Me.ucbGutBA.Size = New System.Drawing.Size(88, 23)
        Me.ucbGutBA.SyncWithCurrencyManager = True
        Me.ucbGutBA.TabIndex = 143
        '
        'lblKolln
        '
        Me.lblKolln.Location = New System.Drawing.Point(138, 8)
        Me.lblKolln.Name = "lblKolln"
        Me.lblKolln.Size = New System.Drawing.Size(32, 22)
        Me.lblKolln.TabIndex = 149
        Me.lblKolln.Text = "Koll"
        Me.lblKolln.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucbgutQual
        '
        Appearance61.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgutQual.Appearance = Appearance61
        Me.ucbgutQual.CheckedListSettings.CheckStateMember = ""
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgutQual.DisplayLayout.Appearance = Appearance62
        UltraGridColumn72.Header.VisiblePosition = 0
        UltraGridColumn73.Header.VisiblePosition = 1
        UltraGridColumn74.Header.VisiblePosition = 2
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn72, UltraGridColumn73, UltraGridColumn74})
        Me.ucbgutQual.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucbgutQual.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgutQual.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutQual.DisplayLayout.Override.CellAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.ucbgutQual.DisplayLayout.Override.RowAppearance = Appearance64
        Me.ucbgutQual.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgutQual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgutQual.Location = New System.Drawing.Point(253, 8)
        Me.ucbgutQual.Name = "ucbgutQual"
        Me.ucbgutQual.Size = New System.Drawing.Size(88, 23)
        Me.ucbgutQual.SyncWithCurrencyManager = True
        Me.ucbgutQual.TabIndex = 65
        '
        'btnSavetbpgvorkgut
        '
        Me.btnSavetbpgvorkgut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavetbpgvorkgut.Image = CType(resources.GetObject("btnSavetbpgvorkgut.Image"), System.Drawing.Image)
        Me.btnSavetbpgvorkgut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSavetbpgvorkgut.Location = New System.Drawing.Point(16, 523)
        Me.btnSavetbpgvorkgut.Name = "btnSavetbpgvorkgut"
        Me.btnSavetbpgvorkgut.Size = New System.Drawing.Size(88, 24)
        Me.btnSavetbpgvorkgut.TabIndex = 147
        Me.btnSavetbpgvorkgut.Text = "    &speichern"
        '
        'btnchoosetbpgvorkgut
        '
        Me.btnchoosetbpgvorkgut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchoosetbpgvorkgut.Image = CType(resources.GetObject("btnchoosetbpgvorkgut.Image"), System.Drawing.Image)
        Me.btnchoosetbpgvorkgut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnchoosetbpgvorkgut.Location = New System.Drawing.Point(440, 523)
        Me.btnchoosetbpgvorkgut.Name = "btnchoosetbpgvorkgut"
        Me.btnchoosetbpgvorkgut.Size = New System.Drawing.Size(88, 24)
        Me.btnchoosetbpgvorkgut.TabIndex = 145
        Me.btnchoosetbpgvorkgut.Text = "   &Auswahl  "
        '
        'btnworktbpgVorkGut
        '
        Me.btnworktbpgVorkGut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnworktbpgVorkGut.Image = CType(resources.GetObject("btnworktbpgVorkGut.Image"), System.Drawing.Image)
        Me.btnworktbpgVorkGut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnworktbpgVorkGut.Location = New System.Drawing.Point(344, 523)
        Me.btnworktbpgVorkGut.Name = "btnworktbpgVorkGut"
        Me.btnworktbpgVorkGut.Size = New System.Drawing.Size(88, 24)
        Me.btnworktbpgVorkGut.TabIndex = 146
        Me.btnworktbpgVorkGut.Text = "   &bearbeiten        "
        Me.btnworktbpgVorkGut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblmHoeh
        '
        Me.lblmHoeh.BackColor = System.Drawing.Color.White
        Me.lblmHoeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmHoeh.Enabled = False
        Me.lblmHoeh.ForeColor = System.Drawing.Color.Black
        Me.lblmHoeh.Location = New System.Drawing.Point(384, 9)
        Me.lblmHoeh.Name = "lblmHoeh"
        Me.lblmHoeh.Size = New System.Drawing.Size(32, 22)
        Me.lblmHoeh.TabIndex = 142
        Me.lblmHoeh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmHoeheG
        '
        Me.lblmHoeheG.Location = New System.Drawing.Point(350, 8)
        Me.lblmHoeheG.Name = "lblmHoeheG"
        Me.lblmHoeheG.Size = New System.Drawing.Size(38, 29)
        Me.lblmHoeheG.TabIndex = 139
        Me.lblmHoeheG.Text = "mittl. Höhe"
        Me.lblmHoeheG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpAushaltung
        '
        Me.grpAushaltung.Controls.Add(Me.ucbeKrBr)
        Me.grpAushaltung.Controls.Add(Me.lblkrpr)
        Me.grpAushaltung.Controls.Add(Me.lblKronbr)
        Me.grpAushaltung.Controls.Add(Me.lblStPr)
        Me.grpAushaltung.Controls.Add(Me.ucbeStpr)
        Me.grpAushaltung.Controls.Add(Me.ucbeStLang)
        Me.grpAushaltung.Controls.Add(Me.lblStLang)
        Me.grpAushaltung.Controls.Add(Me.ucbeTransl)
        Me.grpAushaltung.Controls.Add(Me.ucbexlang)
        Me.grpAushaltung.Controls.Add(Me.lblxLangbis)
        Me.grpAushaltung.Controls.Add(Me.lblXHolz)
        Me.grpAushaltung.Controls.Add(Me.lblTransp)
        Me.grpAushaltung.Controls.Add(Me.ucbeKroneNz)
        Me.grpAushaltung.Controls.Add(Me.lblKroneNz)
        Me.grpAushaltung.Controls.Add(Me.ucbeBHDb)
        Me.grpAushaltung.Controls.Add(Me.ucbeBHDv)
        Me.grpAushaltung.Controls.Add(Me.lblBHDbG)
        Me.grpAushaltung.Controls.Add(Me.lblBHDvG)
        Me.grpAushaltung.Controls.Add(Me.lblbBHD2)
        Me.grpAushaltung.Controls.Add(Me.lblbBHD1)
        Me.grpAushaltung.Controls.Add(Me.lblAufarbz)
        Me.grpAushaltung.Controls.Add(Me.lblStamm)
        Me.grpAushaltung.Controls.Add(Me.Label1)
        Me.grpAushaltung.Controls.Add(Me.Label2)
        Me.grpAushaltung.Controls.Add(Me.Label3)
        Me.grpAushaltung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAushaltung.ForeColor = System.Drawing.Color.DarkBlue
        Me.grpAushaltung.Location = New System.Drawing.Point(8, 48)
        Me.grpAushaltung.Name = "grpAushaltung"
        Me.grpAushaltung.Size = New System.Drawing.Size(288, 160)
        Me.grpAushaltung.TabIndex = 139
        Me.grpAushaltung.TabStop = False
        Me.grpAushaltung.Text = "Aushaltungsbesonderheiten"
        '
        'ucbeKrBr
        '
        Appearance65.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeKrBr.Appearance = Appearance65
        Me.ucbeKrBr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem18.DataValue = CType(0, Decimal)
        ValueListItem18.DisplayText = ""
        ValueListItem19.DataValue = CType(5, Decimal)
        ValueListItem19.DisplayText = ""
        ValueListItem20.DataValue = CType(10, Decimal)
        ValueListItem20.DisplayText = ""
        ValueListItem21.DataValue = CType(15, Decimal)
        ValueListItem21.DisplayText = ""
        ValueListItem22.DataValue = CType(20, Decimal)
        ValueListItem22.DisplayText = ""
        ValueListItem23.DataValue = CType(25, Decimal)
        ValueListItem24.DataValue = CType(30, Decimal)
        ValueListItem25.DataValue = CType(35, Decimal)
        ValueListItem26.DataValue = CType(40, Decimal)
        ValueListItem27.DataValue = CType(45, Decimal)
        ValueListItem28.DataValue = CType(50, Decimal)
        ValueListItem29.DataValue = CType(55, Decimal)
        ValueListItem30.DataValue = CType(60, Decimal)
        ValueListItem31.DataValue = CType(65, Decimal)
        ValueListItem32.DataValue = CType(70, Decimal)
        ValueListItem33.DataValue = CType(75, Decimal)
        ValueListItem34.DataValue = CType(80, Decimal)
        ValueListItem35.DataValue = CType(85, Decimal)
        ValueListItem36.DataValue = CType(90, Decimal)
        ValueListItem37.DataValue = CType(95, Decimal)
        ValueListItem38.DataValue = CType(100, Decimal)
        Me.ucbeKrBr.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36, ValueListItem37, ValueListItem38})
        Me.ucbeKrBr.Location = New System.Drawing.Point(232, 130)
        Me.ucbeKrBr.Name = "ucbeKrBr"
        Me.ucbeKrBr.NullText = "0"
        Me.ucbeKrBr.Size = New System.Drawing.Size(48, 21)
        Me.ucbeKrBr.TabIndex = 160
        Me.ucbeKrBr.Text = "0"
        '
        'lblkrpr
        '
        Me.lblkrpr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkrpr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkrpr.Location = New System.Drawing.Point(192, 144)
        Me.lblkrpr.Name = "lblkrpr"
        Me.lblkrpr.Size = New System.Drawing.Size(40, 13)
        Me.lblkrpr.TabIndex = 155
        Me.lblkrpr.Text = "N (%)"
        Me.lblkrpr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKronbr
        '
        Me.lblKronbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKronbr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKronbr.Location = New System.Drawing.Point(160, 128)
        Me.lblKronbr.Name = "lblKronbr"
        Me.lblKronbr.Size = New System.Drawing.Size(80, 16)
        Me.lblKronbr.TabIndex = 154
        Me.lblKronbr.Text = "Kronenbruch"
        '
        'lblStPr
        '
        Me.lblStPr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStPr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStPr.Location = New System.Drawing.Point(192, 69)
        Me.lblStPr.Name = "lblStPr"
        Me.lblStPr.Size = New System.Drawing.Size(40, 13)
        Me.lblStPr.TabIndex = 150
        Me.lblStPr.Text = "N (%)"
        Me.lblStPr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucbeStpr
        '
        Appearance66.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeStpr.Appearance = Appearance66
        Me.ucbeStpr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem39.DataValue = CType(0, Decimal)
        ValueListItem39.DisplayText = ""
        ValueListItem40.DataValue = CType(5, Decimal)
        ValueListItem40.DisplayText = ""
        ValueListItem41.DataValue = CType(10, Decimal)
        ValueListItem41.DisplayText = ""
        ValueListItem42.DataValue = CType(15, Decimal)
        ValueListItem42.DisplayText = ""
        ValueListItem43.DataValue = CType(20, Decimal)
        ValueListItem43.DisplayText = ""
        ValueListItem44.DataValue = CType(25, Decimal)
        ValueListItem45.DataValue = CType(30, Decimal)
        ValueListItem46.DataValue = CType(35, Decimal)
        ValueListItem47.DataValue = CType(40, Decimal)
        ValueListItem48.DataValue = CType(45, Decimal)
        ValueListItem49.DataValue = CType(50, Decimal)
        ValueListItem50.DataValue = CType(55, Decimal)
        ValueListItem51.DataValue = CType(60, Decimal)
        ValueListItem52.DataValue = CType(65, Decimal)
        ValueListItem53.DataValue = CType(70, Decimal)
        ValueListItem54.DataValue = CType(75, Decimal)
        ValueListItem55.DataValue = CType(80, Decimal)
        ValueListItem56.DataValue = CType(85, Decimal)
        ValueListItem57.DataValue = CType(90, Decimal)
        ValueListItem58.DataValue = CType(95, Decimal)
        ValueListItem59.DataValue = CType(100, Decimal)
        Me.ucbeStpr.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem51, ValueListItem52, ValueListItem53, ValueListItem54, ValueListItem55, ValueListItem56, ValueListItem57, ValueListItem58, ValueListItem59})
        Me.ucbeStpr.Location = New System.Drawing.Point(232, 69)
        Me.ucbeStpr.Name = "ucbeStpr"
        Me.ucbeStpr.NullText = "0"
        Me.ucbeStpr.Size = New System.Drawing.Size(48, 21)
        Me.ucbeStpr.TabIndex = 153
        Me.ucbeStpr.Text = "0"
        '
        'ucbeStLang
        '
        Appearance67.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeStLang.Appearance = Appearance67
        Me.ucbeStLang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem60.DataValue = CType(0, Decimal)
        ValueListItem60.DisplayText = ""
        ValueListItem61.DataValue = CType(1, Decimal)
        ValueListItem61.DisplayText = ""
        ValueListItem62.DataValue = CType(2, Decimal)
        ValueListItem62.DisplayText = ""
        ValueListItem63.DataValue = CType(3, Decimal)
        ValueListItem63.DisplayText = ""
        ValueListItem64.DataValue = CType(4, Decimal)
        ValueListItem64.DisplayText = ""
        ValueListItem65.DataValue = CType(5, Decimal)
        ValueListItem66.DataValue = CType(6, Decimal)
        ValueListItem67.DataValue = CType(7, Decimal)
        ValueListItem68.DataValue = CType(8, Decimal)
        ValueListItem69.DataValue = CType(9, Decimal)
        ValueListItem70.DataValue = CType(10, Decimal)
        ValueListItem71.DataValue = CType(11, Decimal)
        ValueListItem72.DataValue = CType(12, Decimal)
        ValueListItem73.DataValue = CType(13, Decimal)
        ValueListItem74.DataValue = CType(14, Decimal)
        ValueListItem75.DataValue = CType(15, Decimal)
        ValueListItem76.DataValue = CType(16, Decimal)
        ValueListItem77.DataValue = CType(17, Decimal)
        ValueListItem78.DataValue = CType(18, Decimal)
        ValueListItem79.DataValue = CType(19, Decimal)
        ValueListItem80.DataValue = CType(20, Decimal)
        ValueListItem81.DataValue = CType(21, Decimal)
        ValueListItem82.DataValue = CType(22, Decimal)
        ValueListItem83.DataValue = CType(23, Decimal)
        ValueListItem84.DataValue = CType(24, Decimal)
        ValueListItem85.DataValue = CType(25, Decimal)
        ValueListItem86.DataValue = CType(26, Decimal)
        ValueListItem87.DataValue = CType(27, Decimal)
        ValueListItem88.DataValue = CType(28, Decimal)
        ValueListItem89.DataValue = CType(29, Decimal)
        ValueListItem90.DataValue = CType(30, Decimal)
        ValueListItem91.DataValue = CType(31, Decimal)
        ValueListItem92.DataValue = CType(32, Decimal)
        ValueListItem93.DataValue = CType(33, Decimal)
        ValueListItem94.DataValue = CType(34, Decimal)
        ValueListItem95.DataValue = CType(35, Decimal)
        ValueListItem96.DataValue = CType(36, Decimal)
        ValueListItem97.DataValue = CType(37, Decimal)
        ValueListItem98.DataValue = CType(38, Decimal)
        ValueListItem99.DataValue = CType(39, Decimal)
        ValueListItem100.DataValue = CType(40, Decimal)
        Me.ucbeStLang.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem60, ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64, ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68, ValueListItem69, ValueListItem70, ValueListItem71, ValueListItem72, ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79, ValueListItem80, ValueListItem81, ValueListItem82, ValueListItem83, ValueListItem84, ValueListItem85, ValueListItem86, ValueListItem87, ValueListItem88, ValueListItem89, ValueListItem90, ValueListItem91, ValueListItem92, ValueListItem93, ValueListItem94, ValueListItem95, ValueListItem96, ValueListItem97, ValueListItem98, ValueListItem99, ValueListItem100})
        Me.ucbeStLang.Location = New System.Drawing.Point(232, 96)
        Me.ucbeStLang.Name = "ucbeStLang"
        Me.ucbeStLang.NullText = "0"
        Me.ucbeStLang.Size = New System.Drawing.Size(48, 21)
        Me.ucbeStLang.TabIndex = 152
        Me.ucbeStLang.Text = "0"
        '
        'lblStLang
        '
        Me.lblStLang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStLang.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStLang.Location = New System.Drawing.Point(176, 96)
        Me.lblStLang.Name = "lblStLang"
        Me.lblStLang.Size = New System.Drawing.Size(56, 21)
        Me.lblStLang.TabIndex = 151
        Me.lblStLang.Text = "Länge (m)"
        Me.lblStLang.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbeTransl
        '
        Appearance68.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeTransl.Appearance = Appearance68
        Me.ucbeTransl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem101.DataValue = CType(16, Decimal)
        ValueListItem102.DataValue = CType(17, Decimal)
        ValueListItem103.DataValue = CType(18, Decimal)
        ValueListItem104.DataValue = CType(19, Decimal)
        ValueListItem105.DataValue = CType(20, Decimal)
        ValueListItem106.DataValue = CType(21, Decimal)
        ValueListItem107.DataValue = CType(22, Decimal)
        ValueListItem108.DataValue = CType(23, Decimal)
        ValueListItem109.DataValue = CType(24, Decimal)
        ValueListItem110.DataValue = CType(25, Decimal)
        Me.ucbeTransl.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem101, ValueListItem102, ValueListItem103, ValueListItem104, ValueListItem105, ValueListItem106, ValueListItem107, ValueListItem108, ValueListItem109, ValueListItem110})
        Me.ucbeTransl.Location = New System.Drawing.Point(104, 130)
        Me.ucbeTransl.Name = "ucbeTransl"
        Me.ucbeTransl.NullText = "0"
        Me.ucbeTransl.Size = New System.Drawing.Size(50, 21)
        Me.ucbeTransl.TabIndex = 144
        Me.ucbeTransl.Text = "0"
        '
        'ucbexlang
        '
        Appearance69.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbexlang.Appearance = Appearance69
        Me.ucbexlang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem111.DataValue = CType(7, Decimal)
        ValueListItem112.DataValue = CType(8, Decimal)
        ValueListItem113.DataValue = CType(9, Decimal)
        ValueListItem114.DataValue = CType(10, Decimal)
        ValueListItem115.DataValue = CType(11, Decimal)
        ValueListItem116.DataValue = CType(12, Decimal)
        ValueListItem117.DataValue = CType(13, Decimal)
        ValueListItem118.DataValue = CType(14, Decimal)
        ValueListItem119.DataValue = CType(15, Decimal)
        ValueListItem120.DataValue = CType(16, Decimal)
        ValueListItem121.DataValue = CType(17, Decimal)
        ValueListItem122.DataValue = CType(18, Decimal)
        ValueListItem123.DataValue = CType(19, Decimal)
        ValueListItem124.DataValue = CType(20, Decimal)
        ValueListItem125.DataValue = CType(21, Decimal)
        ValueListItem126.DataValue = CType(22, Decimal)
        ValueListItem127.DataValue = CType(23, Decimal)
        ValueListItem128.DataValue = CType(24, Decimal)
        ValueListItem129.DataValue = CType(25, Decimal)
        ValueListItem130.DataValue = CType(26, Decimal)
        ValueListItem131.DataValue = CType(27, Decimal)
        ValueListItem132.DataValue = CType(28, Decimal)
        ValueListItem133.DataValue = CType(29, Decimal)
        ValueListItem134.DataValue = CType(30, Decimal)
        Me.ucbexlang.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem111, ValueListItem112, ValueListItem113, ValueListItem114, ValueListItem115, ValueListItem116, ValueListItem117, ValueListItem118, ValueListItem119, ValueListItem120, ValueListItem121, ValueListItem122, ValueListItem123, ValueListItem124, ValueListItem125, ValueListItem126, ValueListItem127, ValueListItem128, ValueListItem129, ValueListItem130, ValueListItem131, ValueListItem132, ValueListItem133, ValueListItem134})
        Me.ucbexlang.Location = New System.Drawing.Point(232, 40)
        Me.ucbexlang.Name = "ucbexlang"
        Me.ucbexlang.NullText = "0"
        Me.ucbexlang.Size = New System.Drawing.Size(48, 21)
        Me.ucbexlang.TabIndex = 148
        Me.ucbexlang.Text = "0"
        '
        'lblxLangbis
        '
        Me.lblxLangbis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblxLangbis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblxLangbis.Location = New System.Drawing.Point(160, 40)
        Me.lblxLangbis.Name = "lblxLangbis"
        Me.lblxLangbis.Size = New System.Drawing.Size(80, 21)
        Me.lblxLangbis.TabIndex = 147
    End Sub

End Class
