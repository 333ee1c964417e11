Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

    Friend WithEvents ugrHKS As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgMWST As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgMWST As System.Windows.Forms.Button
    Friend WithEvents ugrMWSTSatz As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbpgUmrech As System.Windows.Forms.TabPage
    Friend WithEvents btnPrinttbpgUmrechn As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgUmrechn As System.Windows.Forms.Button
    Friend WithEvents ugrUmrechn As Infragistics.Win.UltraWinGrid.UltraGrid

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1KlasseHKS", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKS-Klasse")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DmmRinde")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VonDM_cm")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BisDm_cm")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELDATSTKL", -1, "uddELSTKL")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout1 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Zahlbed", -1)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zahlungsbedingung")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout2 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1MWSTSatz", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMWST")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prozentsatz")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout3 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM4EinheitMenge", -1)
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHMeng", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1UmrechnungEinheit", -1)
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHMeng", -1, "uddEHMenge")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDzuEHMeng", -1, "uddEHMenge")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBaGr", -1, "uddBaGrNbLb")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBaGew", -1, "uddGewicht")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Faktor")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.PromptChar = " "c
        UltraGridColumn1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Integer]
        UltraGridColumn1.Width = 44
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn3.Width = 88
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.NullText = ""
        UltraGridColumn4.PromptChar = " "c
        UltraGridColumn4.Width = 91
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.NullText = ""
        UltraGridColumn5.PromptChar = " "c
        UltraGridColumn5.Width = 114
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn6.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.ugrHKS.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Appearance1.FontData.BoldAsString = "True"
        Me.ugrHKS.DisplayLayout.CaptionAppearance = Appearance1
        Appearance2.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrHKS.DisplayLayout.Override.ActiveCellAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance3.BorderColor = System.Drawing.Color.Gray
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Appearance3.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrHKS.DisplayLayout.Override.ActiveRowAppearance = Appearance3
        Me.ugrHKS.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrHKS.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrHKS.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrHKS.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.ugrHKS.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance5.ForeColorDisabled = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ugrHKS.DisplayLayout.Override.CellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrHKS.DisplayLayout.Override.DataErrorRowAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrHKS.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance7
        Me.ugrHKS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.ugrHKS.DisplayLayout.Override.RowAppearance = Appearance8
        Me.ugrHKS.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance9.ForeColorDisabled = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ugrHKS.DisplayLayout.Override.SelectedCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Info
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Me.ugrHKS.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.ugrHKS.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrHKS.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance11.BackColor = System.Drawing.SystemColors.Info
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.ugrHKS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.ugrHKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout1.Appearance = Appearance12
        UltraGridColumn7.DefaultCellValue = "0"
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridColumn7.MaskInput = ""
        UltraGridColumn7.Width = 63
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.Width = 339
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8})
        UltraGridLayout1.BandsSerializer.Add(UltraGridBand2)
        UltraGridLayout1.Key = "test"
        Appearance13.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance13.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.ActiveRowAppearance = Appearance13
        UltraGridLayout1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        UltraGridLayout1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance14.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout1.Override.CardAreaAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        UltraGridLayout1.Override.DataErrorRowAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        UltraGridLayout1.Override.DataErrorRowSelectorAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout1.Override.RowAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout1.Override.SelectedCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Info
        Appearance19.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.SelectedRowAppearance = Appearance19
        UltraGridLayout1.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout1.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance20.BackColor = System.Drawing.SystemColors.Info
        Appearance20.ForeColor = System.Drawing.Color.Black
        UltraGridLayout1.Override.TemplateAddRowAppearance = Appearance20
        Me.ugrHKS.Layouts.Add(UltraGridLayout1)
        Me.ugrHKS.Location = New System.Drawing.Point(24, 24)
        Me.ugrHKS.Name = "ugrHKS"
        Me.ugrHKS.Size = New System.Drawing.Size(552, 524)
        Me.ugrHKS.TabIndex = 4
        Me.ugrHKS.Text = "HKS-Klassen verwalten"
        Me.ugrHKS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgZahlbed
        '
        Me.tbpgZahlbed.BackColor = System.Drawing.Color.Transparent
        Me.tbpgZahlbed.Controls.Add(Me.btnPrinttbpgZahlbed)
        Me.tbpgZahlbed.Controls.Add(Me.btnExceltbpgZahlbed)
        Me.tbpgZahlbed.Controls.Add(Me.ugrZahlbed)
        Me.tbpgZahlbed.Location = New System.Drawing.Point(4, 58)
        Me.tbpgZahlbed.Name = "tbpgZahlbed"
        Me.tbpgZahlbed.Size = New System.Drawing.Size(992, 592)
        Me.tbpgZahlbed.TabIndex = 25
        Me.tbpgZahlbed.Text = "Zahlungsbedingungen"
        Me.tbpgZahlbed.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgZahlbed
        '
        Me.btnPrinttbpgZahlbed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgZahlbed.Image = CType(resources.GetObject("btnPrinttbpgZahlbed.Image"), System.Drawing.Image)
        Me.btnPrinttbpgZahlbed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgZahlbed.Location = New System.Drawing.Point(886, 552)
        Me.btnPrinttbpgZahlbed.Name = "btnPrinttbpgZahlbed"
        Me.btnPrinttbpgZahlbed.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgZahlbed.TabIndex = 17
        Me.btnPrinttbpgZahlbed.Text = "drucken"
        '
        'btnExceltbpgZahlbed
        '
        Me.btnExceltbpgZahlbed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgZahlbed.Image = CType(resources.GetObject("btnExceltbpgZahlbed.Image"), System.Drawing.Image)
        Me.btnExceltbpgZahlbed.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgZahlbed.Location = New System.Drawing.Point(788, 552)
        Me.btnExceltbpgZahlbed.Name = "btnExceltbpgZahlbed"
        Me.btnExceltbpgZahlbed.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgZahlbed.TabIndex = 16
        Me.btnExceltbpgZahlbed.Text = "Excel Export"
        Me.btnExceltbpgZahlbed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrZahlbed
        '
        Me.ugrZahlbed.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrZahlbed.DisplayLayout.Appearance = Appearance21
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn9.Width = 55
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridColumn10.Width = 289
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.DefaultCellValue = "False"
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridColumn11.PromptChar = " "c
        UltraGridColumn11.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.ugrZahlbed.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Appearance22.FontData.BoldAsString = "True"
        Me.ugrZahlbed.DisplayLayout.CaptionAppearance = Appearance22
        Appearance23.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrZahlbed.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance24.BorderColor = System.Drawing.Color.Gray
        Appearance24.ForeColor = System.Drawing.Color.Blue
        Appearance24.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrZahlbed.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.ugrZahlbed.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrZahlbed.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrZahlbed.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrZahlbed.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.ugrZahlbed.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.ForeColorDisabled = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ugrZahlbed.DisplayLayout.Override.CellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrZahlbed.DisplayLayout.Override.DataErrorRowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrZahlbed.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance28
        Me.ugrZahlbed.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.ugrZahlbed.DisplayLayout.Override.RowAppearance = Appearance29
        Me.ugrZahlbed.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance30.ForeColorDisabled = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ugrZahlbed.DisplayLayout.Override.SelectedCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Info
        Appearance31.ForeColor = System.Drawing.Color.Blue
        Me.ugrZahlbed.DisplayLayout.Override.SelectedRowAppearance = Appearance31
        Me.ugrZahlbed.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrZahlbed.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance32.BackColor = System.Drawing.SystemColors.Info
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.ugrZahlbed.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.ugrZahlbed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout2.Appearance = Appearance33
        UltraGridColumn12.DefaultCellValue = "0"
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn12.MaskInput = ""
        UltraGridColumn12.Width = 63
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Width = 339
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13})
        UltraGridLayout2.BandsSerializer.Add(UltraGridBand4)
        UltraGridLayout2.Key = "test"
        Appearance34.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance34.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout2.Override.ActiveRowAppearance = Appearance34
        UltraGridLayout2.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        UltraGridLayout2.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout2.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout2.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance35.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout2.Override.CardAreaAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        UltraGridLayout2.Override.DataErrorRowAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        UltraGridLayout2.Override.DataErrorRowSelectorAppearance = Appearance37
        Appearance38.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout2.Override.RowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Highlight
        Appearance39.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout2.Override.SelectedCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Info
        Appearance40.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout2.Override.SelectedRowAppearance = Appearance40
        UltraGridLayout2.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout2.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance41.BackColor = System.Drawing.SystemColors.Info
        Appearance41.ForeColor = System.Drawing.Color.Black
        UltraGridLayout2.Override.TemplateAddRowAppearance = Appearance41
        Me.ugrZahlbed.Layouts.Add(UltraGridLayout2)
        Me.ugrZahlbed.Location = New System.Drawing.Point(24, 24)
        Me.ugrZahlbed.Name = "ugrZahlbed"
        Me.ugrZahlbed.Size = New System.Drawing.Size(485, 521)
        Me.ugrZahlbed.TabIndex = 15
        Me.ugrZahlbed.Text = "Zahlungsbedingungen verwalten"
        Me.ugrZahlbed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgMWST
        '
        Me.tbpgMWST.BackColor = System.Drawing.Color.Transparent
        Me.tbpgMWST.Controls.Add(Me.btnPrinttbpgMWST)
        Me.tbpgMWST.Controls.Add(Me.btnExceltbpgMWST)
        Me.tbpgMWST.Controls.Add(Me.ugrMWSTSatz)
        Me.tbpgMWST.Location = New System.Drawing.Point(4, 58)
        Me.tbpgMWST.Name = "tbpgMWST"
        Me.tbpgMWST.Size = New System.Drawing.Size(992, 592)
        Me.tbpgMWST.TabIndex = 23
        Me.tbpgMWST.Text = "MwStSatz"
        Me.tbpgMWST.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgMWST
        '
        Me.btnPrinttbpgMWST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgMWST.Image = CType(resources.GetObject("btnPrinttbpgMWST.Image"), System.Drawing.Image)
        Me.btnPrinttbpgMWST.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgMWST.Location = New System.Drawing.Point(886, 556)
        Me.btnPrinttbpgMWST.Name = "btnPrinttbpgMWST"
        Me.btnPrinttbpgMWST.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgMWST.TabIndex = 17
        Me.btnPrinttbpgMWST.Text = "drucken"
        '
        'btnExceltbpgMWST
        '
        Me.btnExceltbpgMWST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgMWST.Image = CType(resources.GetObject("btnExceltbpgMWST.Image"), System.Drawing.Image)
        Me.btnExceltbpgMWST.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgMWST.Location = New System.Drawing.Point(788, 556)
        Me.btnExceltbpgMWST.Name = "btnExceltbpgMWST"
        Me.btnExceltbpgMWST.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgMWST.TabIndex = 16
        Me.btnExceltbpgMWST.Text = "Excel Export"
        Me.btnExceltbpgMWST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrMWSTSatz
        '
        Me.ugrMWSTSatz.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Appearance42.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrMWSTSatz.DisplayLayout.Appearance = Appearance42
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Width = 56
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.PromptChar = " "c
        UltraGridColumn15.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.DefaultCellValue = "False"
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.NullText = "false"
        UltraGridColumn16.PromptChar = " "c
        UltraGridColumn16.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn16.Width = 78
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15, UltraGridColumn16})
        Me.ugrMWSTSatz.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Appearance43.FontData.BoldAsString = "True"
        Me.ugrMWSTSatz.DisplayLayout.CaptionAppearance = Appearance43
        Appearance44.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrMWSTSatz.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance45.BorderColor = System.Drawing.Color.Gray
        Appearance45.ForeColor = System.Drawing.Color.Blue
        Appearance45.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrMWSTSatz.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.ugrMWSTSatz.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrMWSTSatz.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrMWSTSatz.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrMWSTSatz.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Me.ugrMWSTSatz.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.ForeColorDisabled = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ugrMWSTSatz.DisplayLayout.Override.CellAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrMWSTSatz.DisplayLayout.Override.DataErrorRowAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrMWSTSatz.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance49
        Me.ugrMWSTSatz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.ugrMWSTSatz.DisplayLayout.Override.RowAppearance = Appearance50
        Me.ugrMWSTSatz.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance51.ForeColorDisabled = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ugrMWSTSatz.DisplayLayout.Override.SelectedCellAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.SystemColors.Info
        Appearance52.ForeColor = System.Drawing.Color.Blue
        Me.ugrMWSTSatz.DisplayLayout.Override.SelectedRowAppearance = Appearance52
        Me.ugrMWSTSatz.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrMWSTSatz.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance53.BackColor = System.Drawing.SystemColors.Info
        Appearance53.ForeColor = System.Drawing.Color.Black
        Me.ugrMWSTSatz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.ugrMWSTSatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout3.Appearance = Appearance54
        UltraGridColumn17.DefaultCellValue = "0"
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.MaskInput = ""
        UltraGridColumn17.Width = 63
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.Width = 339
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18})
        UltraGridLayout3.BandsSerializer.Add(UltraGridBand6)
        UltraGridLayout3.Key = "test"
        Appearance55.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance55.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout3.Override.ActiveRowAppearance = Appearance55
        UltraGridLayout3.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        UltraGridLayout3.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout3.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout3.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance56.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout3.Override.CardAreaAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        UltraGridLayout3.Override.DataErrorRowAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        UltraGridLayout3.Override.DataErrorRowSelectorAppearance = Appearance58
        Appearance59.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout3.Override.RowAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Highlight
        Appearance60.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout3.Override.SelectedCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Info
        Appearance61.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout3.Override.SelectedRowAppearance = Appearance61
        UltraGridLayout3.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout3.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance62.BackColor = System.Drawing.SystemColors.Info
        Appearance62.ForeColor = System.Drawing.Color.Black
        UltraGridLayout3.Override.TemplateAddRowAppearance = Appearance62
        Me.ugrMWSTSatz.Layouts.Add(UltraGridLayout3)
        Me.ugrMWSTSatz.Location = New System.Drawing.Point(24, 24)
        Me.ugrMWSTSatz.Name = "ugrMWSTSatz"
        Me.ugrMWSTSatz.Size = New System.Drawing.Size(270, 514)
        Me.ugrMWSTSatz.TabIndex = 15
        Me.ugrMWSTSatz.Text = "Mehrwertsteuersatz verwalten"
        Me.ugrMWSTSatz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbpgUmrech
        '
        Me.tbpgUmrech.BackColor = System.Drawing.Color.Transparent
        Me.tbpgUmrech.Controls.Add(Me.uddEHMenge)
        Me.tbpgUmrech.Controls.Add(Me.btnPrinttbpgUmrechn)
        Me.tbpgUmrech.Controls.Add(Me.btnExceltbpgUmrechn)
        Me.tbpgUmrech.Controls.Add(Me.ugrUmrechn)
        Me.tbpgUmrech.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpgUmrech.Location = New System.Drawing.Point(4, 58)
        Me.tbpgUmrech.Name = "tbpgUmrech"
        Me.tbpgUmrech.Size = New System.Drawing.Size(992, 592)
        Me.tbpgUmrech.TabIndex = 1
        Me.tbpgUmrech.Text = "Umrechnungseinheit"
        Me.tbpgUmrech.UseVisualStyleBackColor = True
        Me.tbpgUmrech.Visible = False
        '
        'uddEHMenge
        '
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddEHMenge.DisplayLayout.Appearance = Appearance63
        UltraGridColumn19.Header.VisiblePosition = 0
        UltraGridColumn20.Header.VisiblePosition = 1
        UltraGridColumn21.Header.VisiblePosition = 2
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
        Me.uddEHMenge.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.uddEHMenge.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddEHMenge.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEHMenge.DisplayLayout.GroupByBox.Appearance = Appearance64
        Appearance65.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEHMenge.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance65
        Me.uddEHMenge.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance66.BackColor2 = System.Drawing.SystemColors.Control
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEHMenge.DisplayLayout.GroupByBox.PromptAppearance = Appearance66
        Me.uddEHMenge.DisplayLayout.MaxColScrollRegions = 1
        Me.uddEHMenge.DisplayLayout.MaxRowScrollRegions = 1
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddEHMenge.DisplayLayout.Override.ActiveCellAppearance = Appearance67
        Appearance68.BackColor = System.Drawing.SystemColors.Highlight
        Appearance68.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddEHMenge.DisplayLayout.Override.ActiveRowAppearance = Appearance68
        Me.uddEHMenge.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEHMenge.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Me.uddEHMenge.DisplayLayout.Override.CardAreaAppearance = Appearance69
        Appearance70.BorderColor = System.Drawing.Color.Silver
        Appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddEHMenge.DisplayLayout.Override.CellAppearance = Appearance70
        Me.uddEHMenge.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddEHMenge.DisplayLayout.Override.CellPadding = 0
        Appearance71.BackColor = System.Drawing.SystemColors.Control
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance71.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEHMenge.DisplayLayout.Override.GroupByRowAppearance = Appearance71
        Appearance72.TextHAlignAsString = "Left"
        Me.uddEHMenge.DisplayLayout.Override.HeaderAppearance = Appearance72
        Me.uddEHMenge.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddEHMenge.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.uddEHMenge.DisplayLayout.Override.RowAppearance = Appearance73
        Me.uddEHMenge.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance74.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddEHMenge.DisplayLayout.Override.TemplateAddRowAppearance = Appearance74
        Me.uddEHMenge.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddEHMenge.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddEHMenge.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddEHMenge.DisplayMember = "Einheit"
        Me.uddEHMenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEHMenge.Location = New System.Drawing.Point(232, 176)
        Me.uddEHMenge.Name = "uddEHMenge"
        Me.uddEHMenge.Size = New System.Drawing.Size(224, 104)
        Me.uddEHMenge.TabIndex = 13
        Me.uddEHMenge.Text = "UltraDropDown1"
        Me.uddEHMenge.ValueMember = "IDEHMeng"
        Me.uddEHMenge.Visible = False
        '
        'btnPrinttbpgUmrechn
        '
        Me.btnPrinttbpgUmrechn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgUmrechn.Image = CType(resources.GetObject("btnPrinttbpgUmrechn.Image"), System.Drawing.Image)
        Me.btnPrinttbpgUmrechn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgUmrechn.Location = New System.Drawing.Point(884, 554)
        Me.btnPrinttbpgUmrechn.Name = "btnPrinttbpgUmrechn"
        Me.btnPrinttbpgUmrechn.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgUmrechn.TabIndex = 12
        Me.btnPrinttbpgUmrechn.Text = "drucken"
        '
        'btnExceltbpgUmrechn
        '
        Me.btnExceltbpgUmrechn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgUmrechn.Image = CType(resources.GetObject("btnExceltbpgUmrechn.Image"), System.Drawing.Image)
        Me.btnExceltbpgUmrechn.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgUmrechn.Location = New System.Drawing.Point(786, 554)
        Me.btnExceltbpgUmrechn.Name = "btnExceltbpgUmrechn"
        Me.btnExceltbpgUmrechn.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgUmrechn.TabIndex = 11
        Me.btnExceltbpgUmrechn.Text = "Excel Export"
        Me.btnExceltbpgUmrechn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrUmrechn
        '
        Me.ugrUmrechn.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrUmrechn.DisplayLayout.Appearance = Appearance75
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn22.Header.VisiblePosition = 0
        UltraGridColumn22.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn23.Header.VisiblePosition = 1
        UltraGridColumn23.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn24.Header.VisiblePosition = 2
        UltraGridColumn24.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn25.Header.VisiblePosition = 3
        UltraGridColumn25.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn25.Width = 72
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance76.TextHAlignAsString = "Center"
        UltraGridColumn26.CellAppearance = Appearance76
        UltraGridColumn26.Header.VisiblePosition = 4
        UltraGridColumn26.NullText = "0"
        UltraGridColumn26.PromptChar = " "c
        UltraGridColumn26.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn26.Width = 69
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn27.Header.VisiblePosition = 5
        UltraGridColumn27.Width = 115
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27})
        Me.ugrUmrechn.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Appearance77.FontData.BoldAsString = "True"
        Me.ugrUmrechn.DisplayLayout.CaptionAppearance = Appearance77
        Appearance78.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrUmrechn.DisplayLayout.Override.ActiveCellAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance79.BorderColor = System.Drawing.Color.Gray
        Appearance79.ForeColor = System.Drawing.Color.Blue
        Appearance79.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrUmrechn.DisplayLayout.Override.ActiveRowAppearance = Appearance79
        Me.ugrUmrechn.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrUmrechn.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrUmrechn.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrUmrechn.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance80.BackColor = System.Drawing.Color.Transparent
        Me.ugrUmrechn.DisplayLayout.Override.CardAreaAppearance = Appearance80
        Appearance81.ForeColorDisabled = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ugrUmrechn.DisplayLayout.Override.CellAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrUmrechn.DisplayLayout.Override.DataErrorRowAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ugrUmrechn.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance83
        Me.ugrUmrechn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.ugrUmrechn.DisplayLayout.Override.RowAppearance = Appearance84
        Me.ugrUmrechn.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance85.ForeColorDisabled = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ugrUmrechn.DisplayLayout.Override.SelectedCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.SystemColors.Info
        Appearance86.ForeColor = System.Drawing.Color.Blue
        Me.ugrUmrechn.DisplayLayout.Override.SelectedRowAppearance = Appearance86
        Me.ugrUmrechn.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrUmrechn.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance87.BackColor = System.Drawing.SystemColors.Info
        Appearance87.ForeColor = System.Drawing.Color.Black
        Me.ugrUmrechn.DisplayLayout.Override.TemplateAddRowAppearance = Appearance87
        Me.ugrUmrechn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    End Sub
End Class
