Partial Class formadmin
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie kann mit dem Windows Form-Designer geändert werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim UltraGridLayout6 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1LohnNebenkosten", -1)
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lnk_pz")
        Dim Appearance294 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance295 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout7 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance296 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance297 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance298 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance299 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance300 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance301 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance302 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance303 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance304 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("STKEY")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("STAAT")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout1 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'ugrMess
        '
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout6.Appearance = Appearance34
        UltraGridColumn57.DefaultCellValue = "0"
        UltraGridColumn57.Header.VisiblePosition = 0
        UltraGridColumn57.MaskInput = ""
        UltraGridColumn57.Width = 63
        UltraGridColumn58.Header.VisiblePosition = 1
        UltraGridColumn58.Width = 339
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn57, UltraGridColumn58})
        UltraGridLayout6.BandsSerializer.Add(UltraGridBand5)
        UltraGridLayout6.Key = "test"
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance41.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout6.Override.ActiveRowAppearance = Appearance41
        UltraGridLayout6.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        UltraGridLayout6.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout6.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout6.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.[Default]
        Appearance35.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout6.Override.CardAreaAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout6.Override.DataErrorRowAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout6.Override.DataErrorRowSelectorAppearance = Appearance37
        Appearance38.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout6.Override.RowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Highlight
        Appearance39.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout6.Override.SelectedCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Info
        Appearance40.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout6.Override.SelectedRowAppearance = Appearance40
        UltraGridLayout6.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout6.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance42.BackColor = System.Drawing.SystemColors.Info
        Appearance42.ForeColor = System.Drawing.Color.Black
        UltraGridLayout6.Override.TemplateAddRowAppearance = Appearance42
        Me.ugrMess.Layouts.Add(UltraGridLayout6)
        Me.ugrMess.Location = New System.Drawing.Point(24, 24)
        Me.ugrMess.Name = "ugrMess"
        Me.ugrMess.Size = New System.Drawing.Size(334, 527)
        Me.ugrMess.TabIndex = 21
        Me.ugrMess.Text = "Messzahlen verwalten"
        Me.ugrMess.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '**********************************************************************************************************
        '**********************************************************************************************************
        '***** Reiter : Lohn Nebenkosten 
        '**********************************************************************************************************
        '**********************************************************************************************************
        '
        'tbpgLHNeben
        '

        Me.tbpgLHNeben.Controls.Add(Me.btnPrinttbpgLHNK)
        Me.tbpgLHNeben.Controls.Add(Me.btnExceltbpgLHNK)
        Me.tbpgLHNeben.Controls.Add(Me.ugrLohnNK)
        Me.tbpgLHNeben.Location = New System.Drawing.Point(4, 58)
        Me.tbpgLHNeben.Name = "tbpgLHNeben"
        Me.tbpgLHNeben.Size = New System.Drawing.Size(992, 592)
        Me.tbpgLHNeben.TabIndex = 32
        Me.tbpgLHNeben.Text = "Lohn Nebenkosten"
        Me.tbpgLHNeben.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgLHNK
        '
        Me.btnPrinttbpgLHNK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgLHNK.Image = CType(resources.GetObject("btnPrinttbpgLHNK.Image"), System.Drawing.Image)
        Me.btnPrinttbpgLHNK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgLHNK.Location = New System.Drawing.Point(887, 555)
        Me.btnPrinttbpgLHNK.Name = "btnPrinttbpgLHNK"
        Me.btnPrinttbpgLHNK.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgLHNK.TabIndex = 86
        Me.btnPrinttbpgLHNK.Text = "drucken"

        '
        'btnExceltbpgLHNK
        '
        Me.btnExceltbpgLHNK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgLHNK.Image = CType(resources.GetObject("btnExceltbpgLHNK.Image"), System.Drawing.Image)
        Me.btnExceltbpgLHNK.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgLHNK.Location = New System.Drawing.Point(789, 555)
        Me.btnExceltbpgLHNK.Name = "btnExceltbpgLHNK"
        Me.btnExceltbpgLHNK.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgLHNK.TabIndex = 85
        Me.btnExceltbpgLHNK.Text = "Excel Export"
        Me.btnExceltbpgLHNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrLohnNK
        '
        Me.ugrLohnNK.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrLohnNK.DisplayLayout.Appearance = Appearance51
        Me.ugrLohnNK.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn61.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn61.Header.Caption = "IDStdLohn"
        UltraGridColumn61.Header.VisiblePosition = 0
        UltraGridColumn61.Width = 73
        UltraGridColumn59.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance294.TextHAlignAsString = "Right"
        UltraGridColumn59.CellAppearance = Appearance294
        UltraGridColumn59.Header.Caption = "Prozent"
        UltraGridColumn59.Header.VisiblePosition = 1
        UltraGridColumn59.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn59.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn59.NullText = "0"
        UltraGridColumn59.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn59.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn59.Width = 71
        UltraGridColumn60.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn60.Header.VisiblePosition = 2
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn61, UltraGridColumn59, UltraGridColumn60})
        Me.ugrLohnNK.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Appearance52.FontData.BoldAsString = "True"
        Me.ugrLohnNK.DisplayLayout.CaptionAppearance = Appearance52
        Appearance53.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrLohnNK.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.BorderColor = System.Drawing.Color.Gray
        Appearance44.ForeColor = System.Drawing.Color.Blue
        Appearance44.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrLohnNK.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.ugrLohnNK.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Me.ugrLohnNK.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrLohnNK.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrLohnNK.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.[Default]
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.ugrLohnNK.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrLohnNK.DisplayLayout.Override.CellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrLohnNK.DisplayLayout.Override.DataErrorRowAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrLohnNK.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance48
        Me.ugrLohnNK.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.ugrLohnNK.DisplayLayout.Override.RowAppearance = Appearance49
        Me.ugrLohnNK.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance50.BackColor = System.Drawing.SystemColors.Highlight
        Appearance50.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance50.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrLohnNK.DisplayLayout.Override.SelectedCellAppearance = Appearance50
        Appearance295.BackColor = System.Drawing.SystemColors.Info
        Appearance295.ForeColor = System.Drawing.Color.Blue
        Me.ugrLohnNK.DisplayLayout.Override.SelectedRowAppearance = Appearance295
        Me.ugrLohnNK.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrLohnNK.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance43.BackColor = System.Drawing.SystemColors.Info
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.ugrLohnNK.DisplayLayout.Override.TemplateAddRowAppearance = Appearance43
        Me.ugrLohnNK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance296.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout7.Appearance = Appearance296
        UltraGridColumn62.DefaultCellValue = "0"
        UltraGridColumn62.Header.VisiblePosition = 0
        UltraGridColumn62.MaskInput = ""
        UltraGridColumn62.Width = 63
        UltraGridColumn63.Header.VisiblePosition = 1
        UltraGridColumn63.Width = 339
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn62, UltraGridColumn63})
        UltraGridLayout7.BandsSerializer.Add(UltraGridBand7)
        UltraGridLayout7.Key = "test"
        Appearance297.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance297.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout7.Override.ActiveRowAppearance = Appearance297
        UltraGridLayout7.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        UltraGridLayout7.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout7.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout7.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.[Default]
        Appearance298.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout7.Override.CardAreaAppearance = Appearance298
        Appearance299.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout7.Override.DataErrorRowAppearance = Appearance299
        Appearance300.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout7.Override.DataErrorRowSelectorAppearance = Appearance300
        Appearance301.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout7.Override.RowAppearance = Appearance301
        Appearance302.BackColor = System.Drawing.SystemColors.Highlight
        Appearance302.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout7.Override.SelectedCellAppearance = Appearance302
        Appearance303.BackColor = System.Drawing.SystemColors.Info
        Appearance303.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout7.Override.SelectedRowAppearance = Appearance303
        UltraGridLayout7.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout7.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance304.BackColor = System.Drawing.SystemColors.Info
        Appearance304.ForeColor = System.Drawing.Color.Black
        UltraGridLayout7.Override.TemplateAddRowAppearance = Appearance304
        Me.ugrLohnNK.Layouts.Add(UltraGridLayout7)
        Me.ugrLohnNK.Location = New System.Drawing.Point(24, 24)
        Me.ugrLohnNK.Name = "ugrLohnNK"
        Me.ugrLohnNK.Size = New System.Drawing.Size(436, 521)
        Me.ugrLohnNK.TabIndex = 17
        Me.ugrLohnNK.Text = "Lohn-Nebenkosten verwalten"
        Me.ugrLohnNK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '*************Tabelle Def1BiumassKompBA**************************
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '
        'tabBiomassKompBA
        '
        Me.tabBiomassKompBA.Controls.Add(Me.dgvDefBiomassKompBA)
        Me.tabBiomassKompBA.Location = New System.Drawing.Point(4, 58)
        Me.tabBiomassKompBA.Name = "tabBiomassKompBA"
        Me.tabBiomassKompBA.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBiomassKompBA.Size = New System.Drawing.Size(992, 592)
        Me.tabBiomassKompBA.TabIndex = 44
        Me.tabBiomassKompBA.Text = "Biomasse Kompartiment Baumart"
        Me.tabBiomassKompBA.UseVisualStyleBackColor = True

        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefBiomassKompBA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvDefBiomassKompBA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDefBiomassKompBA.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgvDefBiomassKompBA.Location = New System.Drawing.Point(8, 20)
        Me.dgvDefBiomassKompBA.Name = "dgvDefBiomassKompBA"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefBiomassKompBA.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvDefBiomassKompBA.Size = New System.Drawing.Size(576, 566)
        Me.dgvDefBiomassKompBA.TabIndex = 0
        '
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '*************Tabelle Def2BiumasskompKoeff**************************
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '
        'tabBiomassKoef
        '
        Me.tabBiomassKoef.Controls.Add(Me.dgvDefBiomassKompKoef)
        Me.tabBiomassKoef.Location = New System.Drawing.Point(4, 58)
        Me.tabBiomassKoef.Name = "tabBiomassKoef"
        Me.tabBiomassKoef.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBiomassKoef.Size = New System.Drawing.Size(992, 592)
        Me.tabBiomassKoef.TabIndex = 45
        Me.tabBiomassKoef.Text = "Biomasse Kompartiment Koeff."
        Me.tabBiomassKoef.UseVisualStyleBackColor = True

        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefBiomassKompKoef.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvDefBiomassKompKoef.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDefBiomassKompKoef.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvDefBiomassKompKoef.Location = New System.Drawing.Point(10, 14)
        Me.dgvDefBiomassKompKoef.Name = "dgvDefBiomassKompKoef"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefBiomassKompKoef.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvDefBiomassKompKoef.Size = New System.Drawing.Size(968, 566)
        Me.dgvDefBiomassKompKoef.TabIndex = 0
        '
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '*************Tabelle DefStoffgehaltBA**************************
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '
        'tabDefStoffgehaltBA
        '
        Me.tabDefStoffgehaltBA.Controls.Add(Me.dgvDefStoffgehaltBA)
        Me.tabDefStoffgehaltBA.Location = New System.Drawing.Point(4, 58)
        Me.tabDefStoffgehaltBA.Name = "tabDefStoffgehaltBA"
        Me.tabDefStoffgehaltBA.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDefStoffgehaltBA.Size = New System.Drawing.Size(992, 592)
        Me.tabDefStoffgehaltBA.TabIndex = 46
        Me.tabDefStoffgehaltBA.Text = "Nährstoff BA"
        Me.tabDefStoffgehaltBA.UseVisualStyleBackColor = True

        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefStoffgehaltBA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvDefStoffgehaltBA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDefStoffgehaltBA.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvDefStoffgehaltBA.Location = New System.Drawing.Point(11, 12)
        Me.dgvDefStoffgehaltBA.Name = "dgvDefStoffgehaltBA"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefStoffgehaltBA.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvDefStoffgehaltBA.Size = New System.Drawing.Size(520, 566)
        Me.dgvDefStoffgehaltBA.TabIndex = 0
        '
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '*************Tabelle DefStoffgehaltKoeff**************************
        '******************************************************************************************************************************
        '******************************************************************************************************************************
        '
        'tabStoffgehaltKoef
        '
        Me.tabStoffgehaltKoef.Controls.Add(Me.dgvDefStoffgehaltKoef)
        Me.tabStoffgehaltKoef.Location = New System.Drawing.Point(4, 58)
        Me.tabStoffgehaltKoef.Name = "tabStoffgehaltKoef"
        Me.tabStoffgehaltKoef.Padding = New System.Windows.Forms.Padding(3)
        Me.tabStoffgehaltKoef.Size = New System.Drawing.Size(992, 592)
        Me.tabStoffgehaltKoef.TabIndex = 47
        Me.tabStoffgehaltKoef.Text = "Nährstoff Koeff."
        Me.tabStoffgehaltKoef.UseVisualStyleBackColor = True

        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefStoffgehaltKoef.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgvDefStoffgehaltKoef.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDefStoffgehaltKoef.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgvDefStoffgehaltKoef.Location = New System.Drawing.Point(8, 15)
        Me.dgvDefStoffgehaltKoef.Name = "dgvDefStoffgehaltKoef"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefStoffgehaltKoef.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvDefStoffgehaltKoef.Size = New System.Drawing.Size(970, 563)
        Me.dgvDefStoffgehaltKoef.TabIndex = 0
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn11, UltraDataColumn12})
        Me.UltraDataSource1.Band.Key = "ELStaat"
        '
        'btnZurtbctrladmin
        '
        Me.btnZurtbctrladmin.AccessibleDescription = ""
        Me.btnZurtbctrladmin.AccessibleName = ""

        Me.btnZurtbctrladmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurtbctrladmin.Image = CType(resources.GetObject("btnZurtbctrladmin.Image"), System.Drawing.Image)
        Me.btnZurtbctrladmin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnZurtbctrladmin.Location = New System.Drawing.Point(12, 664)
        Me.btnZurtbctrladmin.Name = "btnZurtbctrladmin"
        Me.btnZurtbctrladmin.Size = New System.Drawing.Size(88, 24)
        Me.btnZurtbctrladmin.TabIndex = 5
        Me.btnZurtbctrladmin.Tag = ""
        Me.btnZurtbctrladmin.Text = "  &zurück"

        '
        'DbConnection1
        '
        Me.DbConnection1.ConnectionString = resources.GetString("DbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EL_Staerkeklasse", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("STKLKEY", "STKLKEY"), New System.Data.Common.DataColumnMapping("STKL", "STKL")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT STKLKEY, STKL FROM EL_Staerkeklasse ORDER BY STKLKEY"
        Me.OleDbSelectCommand1.Connection = Me.DbConnection1
        '
        'UltraDropDown1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraDropDown1.DisplayLayout.Appearance = Appearance1
        Me.UltraDropDown1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraDropDown1.DisplayMember = "STKEY"
        Me.UltraDropDown1.Location = New System.Drawing.Point(600, 112)
        Me.UltraDropDown1.Name = "UltraDropDown1"
        Me.UltraDropDown1.Size = New System.Drawing.Size(200, 112)
        Me.UltraDropDown1.TabIndex = 78
        Me.UltraDropDown1.ValueMember = "STKEY"
        Me.UltraDropDown1.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(896, 572)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "drucken"

        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button2.Location = New System.Drawing.Point(798, 572)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 24)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Excel Export"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        '
        'UltraGrid1
        '
        Me.UltraGrid1.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance3
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Appearance4.FontData.BoldAsString = "True"
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance4
        Appearance5.ForeColorDisabled = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BorderColor = System.Drawing.Color.Gray
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Appearance6.ForeColorDisabled = System.Drawing.Color.Gray
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.[Default]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.DataErrorRowAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance12.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Info
        Appearance13.ForeColor = System.Drawing.Color.Blue
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance14.BackColor = System.Drawing.SystemColors.Info
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout1.Appearance = Appearance15
        UltraGridColumn10.DefaultCellValue = "0"
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn10.MaskInput = ""
        UltraGridColumn10.Width = 63
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Width = 339
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn10, UltraGridColumn1})
        UltraGridLayout1.BandsSerializer.Add(UltraGridBand1)
        UltraGridLayout1.Key = "test"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.ActiveRowAppearance = Appearance16
        UltraGridLayout1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        UltraGridLayout1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridLayout1.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.[Default]
        Appearance17.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout1.Override.CardAreaAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout1.Override.DataErrorRowSelectorAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout1.Override.RowAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout1.Override.SelectedCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Info
        Appearance22.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout1.Override.SelectedRowAppearance = Appearance22
        UltraGridLayout1.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        UltraGridLayout1.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance23.BackColor = System.Drawing.SystemColors.Info
        Appearance23.ForeColor = System.Drawing.Color.Black
        UltraGridLayout1.Override.TemplateAddRowAppearance = Appearance23
        Me.UltraGrid1.Layouts.Add(UltraGridLayout1)
        Me.UltraGrid1.Location = New System.Drawing.Point(24, 24)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(552, 527)
        Me.UltraGrid1.TabIndex = 8
        Me.UltraGrid1.Text = "Verwaltung der Staaten"
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'formadmin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1000, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnZurtbctrladmin)
        Me.Controls.Add(Me.tbctrladmin)
        Me.Name = "formadmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Administration"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tbctrladmin.ResumeLayout(False)
        Me.tbpgStaat.ResumeLayout(False)
        CType(Me.uddELDATStaat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrStaat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgBL.ResumeLayout(False)
        CType(Me.uddELDATBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgLandSpez.ResumeLayout(False)
        CType(Me.uddStaat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrLaenderSpez, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgGuete.ResumeLayout(False)
        CType(Me.uddGQual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrGuete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddELGuete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHKSSorte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgAbschlag.ResumeLayout(False)
        CType(Me.ugrAbschlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGuete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEHAbschlag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgKoll.ResumeLayout(False)
        CType(Me.ugrKoll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgHKS.ResumeLayout(False)
        CType(Me.uddELSTKL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrHKS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgZahlbed.ResumeLayout(False)
        CType(Me.ugrZahlbed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgMWST.ResumeLayout(False)
        CType(Me.ugrMWSTSatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgUmrech.ResumeLayout(False)
        CType(Me.uddEHMenge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrUmrechn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgBenutz.ResumeLayout(False)
        Me.tbpgBenutz.PerformLayout()
        CType(Me.utxtpass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddUGRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrBenutz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgTarSeil.ResumeLayout(False)
        CType(Me.ugrTarifSeillinie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgTarifSt.ResumeLayout(False)
        CType(Me.uddEinheitStueck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEinheitBezug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddMwST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrStk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgTarifZeit.ResumeLayout(False)
        CType(Me.uddSortiment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEinheitZeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrZeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgKSV.ResumeLayout(False)
        CType(Me.ugrKSV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgKSVZu.ResumeLayout(False)
        CType(Me.ugrKSVZusatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgMGV.ResumeLayout(False)
        CType(Me.ugrMGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgMGVSt.ResumeLayout(False)
        CType(Me.ugrMGVStufe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgWIND.ResumeLayout(False)
        CType(Me.ugrWIND, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgWINDSt.ResumeLayout(False)
        CType(Me.ugrWINDStufe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgWV.ResumeLayout(False)
        CType(Me.ugrWV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgWVSt.ResumeLayout(False)
        CType(Me.ugrWVStufe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgLHTarif.ResumeLayout(False)
        CType(Me.uddEinheitLohn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrLohnTarif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgLHStd.ResumeLayout(False)
        CType(Me.ugrLohnStunde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgBaumzu.ResumeLayout(False)
        CType(Me.uddELDATBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrBaumzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddRinde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHoehenstufe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddAstDurchmesser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddNvDerbholz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddAufarbeitungszopf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddSchaftform, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddFormigkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEholz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddmRdmBHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGewicht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEST2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEST1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBHDKurve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHoehenkurve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBaGrNbLb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgMasch.ResumeLayout(False)
        CType(Me.uddForstamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrMasch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgTeilarbeit.ResumeLayout(False)
        CType(Me.ugrTeilarbeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgMess.ResumeLayout(False)
        CType(Me.uddHKSKlasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddMess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrMess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgLHNeben.ResumeLayout(False)
        CType(Me.ugrLohnNK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBiomassKompBA.ResumeLayout(False)
        CType(Me.dgvDefBiomassKompBA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBiomassKoef.ResumeLayout(False)
        CType(Me.dgvDefBiomassKompKoef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDefStoffgehaltBA.ResumeLayout(False)
        CType(Me.dgvDefStoffgehaltBA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStoffgehaltKoef.ResumeLayout(False)
        CType(Me.dgvDefStoffgehaltKoef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
