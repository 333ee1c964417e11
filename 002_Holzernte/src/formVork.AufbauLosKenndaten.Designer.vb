Partial Class formVork
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout1 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SelVor4Sortiment", -1)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSortiment")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sortiment")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorte")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guetevon")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guetebis")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GueteN")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Klammerstamm")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumfallende")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KranBaum")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KranWipfel")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LaengeMin_m")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LaengeMax_m")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LaengeRund_m")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeBezGroesse")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeWert")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeEinheit")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeMin_cm")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DmDzmRind")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitMenge")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDMin_cm")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDMax_cm")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrindet")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DmMin_cm")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DmMax_cm")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DzMin_cm")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DzMax_cm")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mittenring")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vermessen")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abgelaengt")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gesetzt")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abgelegt")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("INAKT")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WZSortKZ")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BaId")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorteID")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GueteVonId")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GueteBisID")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NaechstAbschnittGute")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugBezgrID")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitMengeID")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Energieholzlos", 0)
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM4HKSSorte", -1)
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorte")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugBezGrID")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeBez")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeWert")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeEinheit")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZugabeMin_cm")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UgrPrio.DisplayLayout.Override.DataErrorRowAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UgrPrio.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.UgrPrio.DisplayLayout.Override.RowAppearance = Appearance21
        Me.UgrPrio.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UgrPrio.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance22.BackColor = System.Drawing.SystemColors.Info
        Appearance22.ForeColor = System.Drawing.Color.Black
        Me.UgrPrio.DisplayLayout.Override.TemplateAddRowAppearance = Appearance22
        Me.UgrPrio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout1.Appearance = Appearance23
        UltraGridColumn31.DefaultCellValue = "0"
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.MaskInput = ""
        UltraGridColumn31.Width = 63
        UltraGridColumn32.Header.VisiblePosition = 1
        UltraGridColumn32.Width = 339
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32})
        UltraGridLayout1.BandsSerializer.Add(UltraGridBand1)
        UltraGridLayout1.Key = "test"
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance24.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.ActiveRowAppearance = Appearance24
        UltraGridLayout1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        UltraGridLayout1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance25.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout1.Override.CardAreaAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowSelectorAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout1.Override.RowAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout1.Override.SelectedCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Info
        Appearance30.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.SelectedRowAppearance = Appearance30
        UltraGridLayout1.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout1.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance31.BackColor = System.Drawing.SystemColors.Info
        Appearance31.ForeColor = System.Drawing.Color.Black
        UltraGridLayout1.Override.TemplateAddRowAppearance = Appearance31
        Me.UgrPrio.Layouts.Add(UltraGridLayout1)
        Me.UgrPrio.Location = New System.Drawing.Point(16, 357)
        Me.UgrPrio.Name = "UgrPrio"
        Me.UgrPrio.Size = New System.Drawing.Size(464, 149)
        Me.UgrPrio.TabIndex = 114
        Me.UgrPrio.Text = "Los-Prioritäten zur Baumart:"
        Me.UgrPrio.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.uddDArt.DisplayLayout.Appearance = Appearance32
        Me.uddDArt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddDArt.Location = New System.Drawing.Point(528, 72)
        Me.uddDArt.Name = "uddDArt"
        Me.uddDArt.Size = New System.Drawing.Size(200, 112)
        Me.uddDArt.TabIndex = 110
        Me.uddDArt.Visible = False
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.uddallguete.DisplayLayout.Appearance = Appearance33
        Me.uddallguete.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddallguete.Location = New System.Drawing.Point(544, 64)
        Me.uddallguete.Name = "uddallguete"
        Me.uddallguete.Size = New System.Drawing.Size(200, 112)
        Me.uddallguete.TabIndex = 109
        Me.uddallguete.Visible = False
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.uddBaGr.DisplayLayout.Appearance = Appearance34
        Me.uddBaGr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddBaGr.Location = New System.Drawing.Point(600, 56)
        Me.uddBaGr.Name = "uddBaGr"
        Me.uddBaGr.Size = New System.Drawing.Size(200, 112)
        Me.uddBaGr.TabIndex = 105
        Me.uddBaGr.Visible = False
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.uddZugBezGr.DisplayLayout.Appearance = Appearance35
        Me.uddZugBezGr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddZugBezGr.Location = New System.Drawing.Point(648, 48)
        Me.uddZugBezGr.Name = "uddZugBezGr"
        Me.uddZugBezGr.Size = New System.Drawing.Size(200, 112)
        Me.uddZugBezGr.TabIndex = 74
        Me.uddZugBezGr.Visible = False
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.uddHKSSorte.DisplayLayout.Appearance = Appearance36
        Me.uddHKSSorte.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddHKSSorte.Location = New System.Drawing.Point(608, 40)
        Me.uddHKSSorte.Name = "uddHKSSorte"
        Me.uddHKSSorte.Size = New System.Drawing.Size(200, 112)
        Me.uddHKSSorte.TabIndex = 73
        Me.uddHKSSorte.Visible = False
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.uddEHbegr.DisplayLayout.Appearance = Appearance37
        Me.uddEHbegr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEHbegr.Location = New System.Drawing.Point(672, 24)
        Me.uddEHbegr.Name = "uddEHbegr"
        Me.uddEHbegr.Size = New System.Drawing.Size(200, 112)
        Me.uddEHbegr.TabIndex = 72
        Me.uddEHbegr.Visible = False
        '
        'grpKennLos
        '
        Me.grpKennLos.Controls.Add(Me.cbxEnergieholzLos)
        Me.grpKennLos.Controls.Add(Me.ucbePrio)
        Me.grpKennLos.Controls.Add(Me.Label8)
        Me.grpKennLos.Controls.Add(Me.btnLosPrio)
        Me.grpKennLos.Controls.Add(Me.lblKollNr)
        Me.grpKennLos.Controls.Add(Me.LblVorSort)
        Me.grpKennLos.Controls.Add(Me.ucbVorSort)
        Me.grpKennLos.Controls.Add(Me.lbllosNr)
        Me.grpKennLos.Controls.Add(Me.lblSorti)
        Me.grpKennLos.Controls.Add(Me.ucbeLos)
        Me.grpKennLos.Controls.Add(Me.ucbHKSSort)
        Me.grpKennLos.Controls.Add(Me.lblHKSLos)
        Me.grpKennLos.Controls.Add(Me.lblLos)
        Me.grpKennLos.Controls.Add(Me.ucbBaLos)
        Me.grpKennLos.Controls.Add(Me.lblBaLos)
        Me.grpKennLos.Controls.Add(Me.txtSorti)
        Me.grpKennLos.Controls.Add(Me.Label4)
        Me.grpKennLos.Controls.Add(Me.lblKollektiv)
        Me.grpKennLos.Controls.Add(Me.lblNbLb)
        Me.grpKennLos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpKennLos.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.grpKennLos.Location = New System.Drawing.Point(16, 203)
        Me.grpKennLos.Name = "grpKennLos"
        Me.grpKennLos.Size = New System.Drawing.Size(464, 148)
        Me.grpKennLos.TabIndex = 71
        Me.grpKennLos.TabStop = False
        Me.grpKennLos.Text = "Kenndaten zum Los"
        '
        'cbxEnergieholzLos
        '
        Me.cbxEnergieholzLos.AutoSize = True
        Me.cbxEnergieholzLos.Location = New System.Drawing.Point(240, 96)
        Me.cbxEnergieholzLos.Name = "cbxEnergieholzLos"
        Me.cbxEnergieholzLos.Size = New System.Drawing.Size(15, 14)
        Me.cbxEnergieholzLos.TabIndex = 93
        Me.cbxEnergieholzLos.UseVisualStyleBackColor = True
        '
        'ucbePrio
        '
        Me.ucbePrio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = CType(0US, Short)
        ValueListItem1.DisplayText = "0"
        ValueListItem2.DataValue = CType(1US, Short)
        ValueListItem2.DisplayText = "1"
        ValueListItem3.DataValue = CType(2US, Short)
        ValueListItem3.DisplayText = "2"
        ValueListItem4.DataValue = CType(3US, Short)
        ValueListItem4.DisplayText = "3"
        ValueListItem5.DataValue = CType(4US, Short)
        ValueListItem5.DisplayText = "4"
        ValueListItem6.DataValue = CType(5US, Short)
        ValueListItem6.DisplayText = "5"
        ValueListItem7.DataValue = CType(6US, Short)
        ValueListItem7.DisplayText = "6"
        ValueListItem8.DataValue = CType(7US, Short)
        ValueListItem8.DisplayText = "7"
        ValueListItem9.DataValue = CType(8US, Short)
        ValueListItem9.DisplayText = "8"
        ValueListItem10.DataValue = CType(9US, Short)
        ValueListItem10.DisplayText = "9"
        ValueListItem11.DataValue = CType(10US, Short)
        ValueListItem11.DisplayText = "10"
        ValueListItem12.DataValue = CType(11US, Short)
        ValueListItem12.DisplayText = "11"
        ValueListItem13.DataValue = CType(12US, Short)
        ValueListItem13.DisplayText = "12"
        ValueListItem14.DataValue = CType(13US, Short)
        ValueListItem14.DisplayText = "13"
        ValueListItem15.DataValue = CType(14US, Short)
        ValueListItem15.DisplayText = "14"
        ValueListItem16.DataValue = CType(15US, Short)
        ValueListItem16.DisplayText = "15"
        ValueListItem17.DataValue = CType(16US, Short)
        ValueListItem17.DisplayText = "16"
        ValueListItem18.DataValue = CType(17US, Short)
        ValueListItem18.DisplayText = "17"
        ValueListItem19.DataValue = CType(18US, Short)
        ValueListItem19.DisplayText = "18"
        ValueListItem20.DataValue = CType(19US, Short)
        ValueListItem20.DisplayText = "19"
        ValueListItem21.DataValue = CType(20US, Short)
        ValueListItem21.DisplayText = "20"
        Me.ucbePrio.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21})
        Me.ucbePrio.LimitToList = True
        Me.ucbePrio.Location = New System.Drawing.Point(240, 44)
        Me.ucbePrio.Name = "ucbePrio"
        Me.ucbePrio.Size = New System.Drawing.Size(48, 21)
        Me.ucbePrio.TabIndex = 94
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(118, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 13)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "Energieholz-Sortiment"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLosPrio
        '
        Me.btnLosPrio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLosPrio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLosPrio.Image = CType(resources.GetObject("btnLosPrio.Image"), System.Drawing.Image)
        Me.btnLosPrio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLosPrio.Location = New System.Drawing.Point(294, 41)
        Me.btnLosPrio.Name = "btnLosPrio"
        Me.btnLosPrio.Size = New System.Drawing.Size(166, 25)
        Me.btnLosPrio.TabIndex = 91
        Me.btnLosPrio.Text = "Los-Priorität einblenden"
        Me.btnLosPrio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKollNr
        '
        Me.lblKollNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblKollNr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKollNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKollNr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblKollNr.Location = New System.Drawing.Point(120, 44)
        Me.lblKollNr.Name = "lblKollNr"
        Me.lblKollNr.Size = New System.Drawing.Size(48, 21)
        Me.lblKollNr.TabIndex = 90
        Me.lblKollNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVorSort
        '
        Me.LblVorSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVorSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVorSort.Location = New System.Drawing.Point(6, 110)
        Me.LblVorSort.Name = "LblVorSort"
        Me.LblVorSort.Size = New System.Drawing.Size(104, 33)
        Me.LblVorSort.TabIndex = 88
        Me.LblVorSort.Text = "Vordefiniertes Sortimente wählen :"
        Me.LblVorSort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbVorSort
        '
        Appearance38.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbVorSort.Appearance = Appearance38
        Me.ucbVorSort.CheckedListSettings.CheckStateMember = ""
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbVorSort.DisplayLayout.Appearance = Appearance39
        UltraGridColumn33.Header.VisiblePosition = 0
        UltraGridColumn33.Width = 78
        UltraGridColumn34.Header.VisiblePosition = 1
        UltraGridColumn35.Header.VisiblePosition = 2
        UltraGridColumn35.Width = 175
        UltraGridColumn36.Header.VisiblePosition = 4
        UltraGridColumn36.Width = 86
        UltraGridColumn37.Header.VisiblePosition = 5
        UltraGridColumn37.Width = 69
        UltraGridColumn38.Header.VisiblePosition = 6
        UltraGridColumn38.Width = 66
        UltraGridColumn39.Header.VisiblePosition = 7
        UltraGridColumn39.Width = 61
        UltraGridColumn40.Header.VisiblePosition = 8
        UltraGridColumn40.Width = 60
        UltraGridColumn41.Header.VisiblePosition = 9
        UltraGridColumn41.Width = 101
        UltraGridColumn42.Header.VisiblePosition = 10
        UltraGridColumn42.Width = 84
        UltraGridColumn43.Header.VisiblePosition = 11
        UltraGridColumn43.Width = 70
        UltraGridColumn44.Header.VisiblePosition = 12
        UltraGridColumn44.Width = 74
        UltraGridColumn45.Header.VisiblePosition = 13
        UltraGridColumn45.Width = 92
        UltraGridColumn46.Header.VisiblePosition = 14
        UltraGridColumn46.Width = 97
        UltraGridColumn47.Header.VisiblePosition = 15
        UltraGridColumn47.Width = 98
        UltraGridColumn48.Header.VisiblePosition = 16
        UltraGridColumn49.Header.VisiblePosition = 17
        UltraGridColumn49.Width = 81
        UltraGridColumn50.Header.VisiblePosition = 18
        UltraGridColumn50.Width = 91
        UltraGridColumn51.Header.VisiblePosition = 19
        UltraGridColumn51.Width = 96
        UltraGridColumn52.Header.VisiblePosition = 23
        UltraGridColumn52.Width = 83
        UltraGridColumn53.Header.VisiblePosition = 20
        UltraGridColumn53.Width = 86
        UltraGridColumn54.Header.VisiblePosition = 21
        UltraGridColumn54.Width = 82
        UltraGridColumn55.Header.VisiblePosition = 22
        UltraGridColumn55.Width = 85
        UltraGridColumn56.Header.VisiblePosition = 28
        UltraGridColumn56.Width = 65
        UltraGridColumn57.Header.VisiblePosition = 24
        UltraGridColumn57.Width = 77
        UltraGridColumn58.Header.VisiblePosition = 25
        UltraGridColumn58.Width = 77
        UltraGridColumn59.Header.VisiblePosition = 26
        UltraGridColumn59.Width = 73
        UltraGridColumn60.Header.VisiblePosition = 27
        UltraGridColumn60.Width = 74
        UltraGridColumn61.Header.VisiblePosition = 29
        UltraGridColumn61.Width = 65
        UltraGridColumn62.Header.VisiblePosition = 30
        UltraGridColumn62.Width = 73
        UltraGridColumn63.Header.VisiblePosition = 31
        UltraGridColumn63.Width = 75
        UltraGridColumn64.Header.VisiblePosition = 32
        UltraGridColumn64.Width = 54
        UltraGridColumn65.Header.VisiblePosition = 33
        UltraGridColumn65.Width = 62
        UltraGridColumn66.Header.VisiblePosition = 34
        UltraGridColumn66.Width = 47
        UltraGridColumn67.Header.VisiblePosition = 35
        UltraGridColumn67.Width = 68
        UltraGridColumn68.Header.VisiblePosition = 36
        UltraGridColumn68.Width = 37
        UltraGridColumn69.Header.VisiblePosition = 37
        UltraGridColumn69.Width = 78
        UltraGridColumn70.Header.VisiblePosition = 38
        UltraGridColumn70.Width = 79
        UltraGridColumn71.Header.VisiblePosition = 39
        UltraGridColumn71.Width = 77
        UltraGridColumn72.Header.VisiblePosition = 40
        UltraGridColumn72.Width = 64
        UltraGridColumn73.Header.VisiblePosition = 41
        UltraGridColumn74.Header.VisiblePosition = 42
        UltraGridColumn74.Width = 99
        UltraGridColumn75.Header.VisiblePosition = 3
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75})
        Me.ucbVorSort.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucbVorSort.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbVorSort.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbVorSort.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbVorSort.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.ucbVorSort.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbVorSort.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.ucbVorSort.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbVorSort.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbVorSort.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.Highlight
        Appearance44.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbVorSort.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.ucbVorSort.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbVorSort.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.ucbVorSort.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbVorSort.DisplayLayout.Override.CellAppearance = Appearance46
        Me.ucbVorSort.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbVorSort.DisplayLayout.Override.CellPadding = 0
        Appearance47.BackColor = System.Drawing.SystemColors.Control
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbVorSort.DisplayLayout.Override.GroupByRowAppearance = Appearance47
        Appearance48.TextHAlignAsString = "Left"
        Me.ucbVorSort.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.ucbVorSort.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbVorSort.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.ucbVorSort.DisplayLayout.Override.RowAppearance = Appearance49
        Me.ucbVorSort.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbVorSort.DisplayLayout.Override.TemplateAddRowAppearance = Appearance50
        Me.ucbVorSort.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbVorSort.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbVorSort.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbVorSort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbVorSort.Location = New System.Drawing.Point(121, 119)
        Me.ucbVorSort.Name = "ucbVorSort"
        Me.ucbVorSort.Size = New System.Drawing.Size(337, 23)
        Me.ucbVorSort.SyncWithCurrencyManager = True
        Me.ucbVorSort.TabIndex = 87
        '
        'lbllosNr
        '
        Me.lbllosNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbllosNr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbllosNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllosNr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbllosNr.Location = New System.Drawing.Point(240, 16)
        Me.lbllosNr.Name = "lbllosNr"
        Me.lbllosNr.Size = New System.Drawing.Size(48, 21)
        Me.lbllosNr.TabIndex = 86
        Me.lbllosNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbllosNr.Visible = False
        '
        'lblSorti
        '
        Me.lblSorti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSorti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSorti.Location = New System.Drawing.Point(8, 70)
        Me.lblSorti.Name = "lblSorti"
        Me.lblSorti.Size = New System.Drawing.Size(104, 21)
        Me.lblSorti.TabIndex = 75
        Me.lblSorti.Text = "Bezeichnung :"
        '
        'ucbeLos
        '
        Appearance51.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeLos.Appearance = Appearance51
        Me.ucbeLos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem22.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem22.DisplayText = ""
        ValueListItem23.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem23.DisplayText = ""
        ValueListItem24.DataValue = New Decimal(New Integer() {3, 0, 0, 0})
        ValueListItem24.DisplayText = ""
        ValueListItem25.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem25.DisplayText = ""
        ValueListItem26.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem26.DisplayText = ""
        ValueListItem27.DataValue = New Decimal(New Integer() {6, 0, 0, 0})
        ValueListItem28.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem29.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem30.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem31.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem32.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem33.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem34.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem35.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem36.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem37.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem38.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem39.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem40.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem41.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem42.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem43.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem44.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem45.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem46.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ucbeLos.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46})
        Me.ucbeLos.Location = New System.Drawing.Point(242, 16)
        Me.ucbeLos.Name = "ucbeLos"
        Me.ucbeLos.NullText = "0"
        Me.ucbeLos.Size = New System.Drawing.Size(48, 21)
        Me.ucbeLos.TabIndex = 85
        Me.ucbeLos.Text = "1"
        '
        'ucbHKSSort
        '
        Appearance52.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbHKSSort.Appearance = Appearance52
        Me.ucbHKSSort.CheckedListSettings.CheckStateMember = ""
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbHKSSort.DisplayLayout.Appearance = Appearance53
        UltraGridColumn76.Header.VisiblePosition = 0
        UltraGridColumn76.Hidden = True
        UltraGridColumn77.Header.VisiblePosition = 1
        UltraGridColumn77.Width = 65
        UltraGridColumn78.Header.VisiblePosition = 2
        UltraGridColumn78.Hidden = True
        UltraGridColumn79.Header.VisiblePosition = 3
        UltraGridColumn80.Header.VisiblePosition = 4
        UltraGridColumn81.Header.VisiblePosition = 5
        UltraGridColumn81.Width = 128
        UltraGridColumn82.Header.VisiblePosition = 6
        UltraGridColumn82.Width = 92
        UltraGridColumn83.Header.VisiblePosition = 7
        UltraGridColumn83.Width = 99
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82, UltraGridColumn83})
        Me.ucbHKSSort.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucbHKSSort.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbHKSSort.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHKSSort.DisplayLayout.GroupByBox.Appearance = Appearance54
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHKSSort.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance55
        Me.ucbHKSSort.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance56.BackColor2 = System.Drawing.SystemColors.Control
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance56.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHKSSort.DisplayLayout.GroupByBox.PromptAppearance = Appearance56
        Me.ucbHKSSort.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbHKSSort.DisplayLayout.MaxRowScrollRegions = 1
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbHKSSort.DisplayLayout.Override.ActiveCellAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.SystemColors.Highlight
        Appearance58.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbHKSSort.DisplayLayout.Override.ActiveRowAppearance = Appearance58
        Me.ucbHKSSort.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbHKSSort.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Me.ucbHKSSort.DisplayLayout.Override.CardAreaAppearance = Appearance59
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Appearance60.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbHKSSort.DisplayLayout.Override.CellAppearance = Appearance60
        Me.ucbHKSSort.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbHKSSort.DisplayLayout.Override.CellPadding = 0
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHKSSort.DisplayLayout.Override.GroupByRowAppearance = Appearance61
        Appearance62.TextHAlignAsString = "Left"
        Me.ucbHKSSort.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.ucbHKSSort.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbHKSSort.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.ucbHKSSort.DisplayLayout.Override.RowAppearance = Appearance63
        Me.ucbHKSSort.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbHKSSort.DisplayLayout.Override.TemplateAddRowAppearance = Appearance64
        Me.ucbHKSSort.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbHKSSort.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbHKSSort.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbHKSSort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbHKSSort.Location = New System.Drawing.Point(360, 16)
        Me.ucbHKSSort.Name = "ucbHKSSort"
        Me.ucbHKSSort.Size = New System.Drawing.Size(98, 23)
        Me.ucbHKSSort.SyncWithCurrencyManager = True
        Me.ucbHKSSort.TabIndex = 6
        '
        'lblHKSLos
        '
        Me.lblHKSLos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHKSLos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHKSLos.Location = New System.Drawing.Point(296, 16)
        Me.lblHKSLos.Name = "lblHKSLos"
        Me.lblHKSLos.Size = New System.Drawing.Size(82, 21)
        Me.lblHKSLos.TabIndex = 84
        Me.lblHKSLos.Text = "HKS-Sorte :"
        Me.lblHKSLos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLos
        '
        Me.lblLos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLos.Location = New System.Drawing.Point(208, 16)
        Me.lblLos.Name = "lblLos"
        Me.lblLos.Size = New System.Drawing.Size(64, 21)
        Me.lblLos.TabIndex = 75
        Me.lblLos.Text = "Los :"
        Me.lblLos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbBaLos
        '
        Appearance65.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBaLos.Appearance = Appearance65
        Me.ucbBaLos.CheckedListSettings.CheckStateMember = ""
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbBaLos.DisplayLayout.Appearance = Appearance66
        Me.ucbBaLos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbBaLos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBaLos.DisplayLayout.GroupByBox.Appearance = Appearance67
        Appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBaLos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance68
        Me.ucbBaLos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance69.BackColor2 = System.Drawing.SystemColors.Control
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBaLos.DisplayLayout.GroupByBox.PromptAppearance = Appearance69
        Me.ucbBaLos.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbBaLos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbBaLos.DisplayLayout.Override.ActiveCellAppearance = Appearance70
    End Sub

End Class
