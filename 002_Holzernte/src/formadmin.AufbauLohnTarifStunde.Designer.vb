Partial Public Class formadmin
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formadmin))
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifTabWVStufe", -1)
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStufe")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Stufe")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StueckmassVon_EfmoR")
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StueckmassBis_EfmoR")
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout8 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand21 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance213 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance231 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand22 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1LohnTarif", -1)
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EHLohnID", -1, "uddEinheitLohn")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LWert")
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LohnTarif")
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance237 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout9 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand23 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance253 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance254 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance255 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand24 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1LohnStunde", -1)
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StdLohn")
        Dim Appearance256 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim Appearance257 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance258 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance259 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance261 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance262 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance263 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance264 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance265 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance266 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance267 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout10 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("test")
        Dim Appearance268 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand25 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Mobistat", -1)
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance269 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance270 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance271 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance272 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance273 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance274 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance275 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance276 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance277 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand26 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("EL_Baumarten", -1)
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BAKEY")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BAUMART")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BOTNAME")
        Dim Appearance278 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance279 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance280 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance281 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance282 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance283 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance284 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance285 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance286 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnExceltbpgWVStufe.Name = "btnExceltbpgWVStufe"
        Me.btnExceltbpgWVStufe.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgWVStufe.TabIndex = 147
        Me.btnExceltbpgWVStufe.Text = "Excel Export"
        Me.btnExceltbpgWVStufe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrinttbpgWVStufe
        '
        Me.btnPrinttbpgWVStufe.Image = CType(resources.GetObject("btnPrinttbpgWVStufe.Image"), System.Drawing.Image)
        Me.btnPrinttbpgWVStufe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgWVStufe.Location = New System.Drawing.Point(885, 554)
        Me.btnPrinttbpgWVStufe.Name = "btnPrinttbpgWVStufe"
        Me.btnPrinttbpgWVStufe.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgWVStufe.TabIndex = 148
        Me.btnPrinttbpgWVStufe.Text = "drucken"
        '
        'ugrWVStufe
        '
        Me.ugrWVStufe.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance198.BackColor = System.Drawing.SystemColors.Control
        Appearance198.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrWVStufe.DisplayLayout.Appearance = Appearance198
        Me.ugrWVStufe.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn26.Header.VisiblePosition = 0
        UltraGridColumn26.Width = 68
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn27.Header.VisiblePosition = 1
        UltraGridColumn27.Width = 117
        UltraGridColumn28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance199.TextHAlignAsString = "Right"
        UltraGridColumn28.CellAppearance = Appearance199
        UltraGridColumn28.Header.VisiblePosition = 2
        UltraGridColumn28.NullText = "0"
        UltraGridColumn28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn28.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.RightAlignedIntegerEditor
        UltraGridColumn29.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance200.TextHAlignAsString = "Right"
        UltraGridColumn29.CellAppearance = Appearance200
        UltraGridColumn29.Header.VisiblePosition = 3
        UltraGridColumn29.NullText = "0"
        UltraGridColumn29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn29.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.RightAlignedIntegerEditor
        UltraGridColumn29.Width = 8
        UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29})
        Me.ugrWVStufe.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Appearance201.FontData.BoldAsString = "True"
        Me.ugrWVStufe.DisplayLayout.CaptionAppearance = Appearance201
        Appearance202.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrWVStufe.DisplayLayout.Override.ActiveCellAppearance = Appearance202
        Appearance203.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance203.BorderColor = System.Drawing.Color.Gray
        Appearance203.ForeColor = System.Drawing.Color.Blue
        Appearance203.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrWVStufe.DisplayLayout.Override.ActiveRowAppearance = Appearance203
        Me.ugrWVStufe.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrWVStufe.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugrWVStufe.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.ugrWVStufe.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance204.BackColor = System.Drawing.Color.Transparent
        Me.ugrWVStufe.DisplayLayout.Override.CardAreaAppearance = Appearance204
        Appearance205.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrWVStufe.DisplayLayout.Override.CellAppearance = Appearance205
        Appearance206.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrWVStufe.DisplayLayout.Override.DataErrorRowAppearance = Appearance206
        Appearance207.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrWVStufe.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance207
        Me.ugrWVStufe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance208.BorderColor = System.Drawing.Color.Silver
        Me.ugrWVStufe.DisplayLayout.Override.RowAppearance = Appearance208
        Me.ugrWVStufe.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance209.BackColor = System.Drawing.SystemColors.Highlight
        Appearance209.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance209.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrWVStufe.DisplayLayout.Override.SelectedCellAppearance = Appearance209
        Appearance210.BackColor = System.Drawing.SystemColors.Info
        Appearance210.ForeColor = System.Drawing.Color.Blue
        Me.ugrWVStufe.DisplayLayout.Override.SelectedRowAppearance = Appearance210
        Me.ugrWVStufe.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrWVStufe.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance211.BackColor = System.Drawing.SystemColors.Info
        Appearance211.ForeColor = System.Drawing.Color.Black
        Me.ugrWVStufe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance211
        Me.ugrWVStufe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance212.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout8.Appearance = Appearance212
        UltraGridColumn30.DefaultCellValue = "0"
        UltraGridColumn30.Header.VisiblePosition = 0
        UltraGridColumn30.MaskInput = ""
        UltraGridColumn30.Width = 63
        UltraGridColumn31.Header.VisiblePosition = 1
        UltraGridColumn31.Width = 339
        UltraGridBand21.Columns.AddRange(New Object() {UltraGridColumn30, UltraGridColumn31})
        UltraGridLayout8.BandsSerializer.Add(UltraGridBand21)
        UltraGridLayout8.Key = "test"
        Appearance213.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance213.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout8.Override.ActiveRowAppearance = Appearance213
        UltraGridLayout8.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout8.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        UltraGridLayout8.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        UltraGridLayout8.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance214.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout8.Override.CardAreaAppearance = Appearance214
        Appearance215.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout8.Override.DataErrorRowAppearance = Appearance215
        Appearance216.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout8.Override.DataErrorRowSelectorAppearance = Appearance216
        Appearance217.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout8.Override.RowAppearance = Appearance217
        Appearance218.BackColor = System.Drawing.SystemColors.Highlight
        Appearance218.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout8.Override.SelectedCellAppearance = Appearance218
        Appearance219.BackColor = System.Drawing.SystemColors.Info
        Appearance219.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout8.Override.SelectedRowAppearance = Appearance219
        UltraGridLayout8.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout8.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance220.BackColor = System.Drawing.SystemColors.Info
        Appearance220.ForeColor = System.Drawing.Color.Black
        UltraGridLayout8.Override.TemplateAddRowAppearance = Appearance220
        Me.ugrWVStufe.Layouts.Add(UltraGridLayout8)
        Me.ugrWVStufe.Location = New System.Drawing.Point(8, 24)
        Me.ugrWVStufe.Name = "ugrWVStufe"
        Me.ugrWVStufe.Size = New System.Drawing.Size(489, 521)
        Me.ugrWVStufe.TabIndex = 21
        Me.ugrWVStufe.Text = "Verwaltung der WV-Tarif Stufen"
        Me.ugrWVStufe.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'tbpgLHTarif
        '
        Me.tbpgLHTarif.Controls.Add(Me.btnPrinttbpgLHTarif)
        Me.tbpgLHTarif.Controls.Add(Me.btnExceltbpgLHTarif)
        Me.tbpgLHTarif.Controls.Add(Me.uddEinheitLohn)
        Me.tbpgLHTarif.Controls.Add(Me.ugrLohnTarif)
        Me.tbpgLHTarif.Location = New System.Drawing.Point(4, 58)
        Me.tbpgLHTarif.Name = "tbpgLHTarif"
        Me.tbpgLHTarif.Size = New System.Drawing.Size(992, 592)
        Me.tbpgLHTarif.TabIndex = 31
        Me.tbpgLHTarif.Text = "Lohn-Tarif"
        Me.tbpgLHTarif.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgLHTarif
        '
        Me.btnPrinttbpgLHTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgLHTarif.Image = CType(resources.GetObject("btnPrinttbpgLHTarif.Image"), System.Drawing.Image)
        Me.btnPrinttbpgLHTarif.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgLHTarif.Location = New System.Drawing.Point(887, 556)
        Me.btnPrinttbpgLHTarif.Name = "btnPrinttbpgLHTarif"
        Me.btnPrinttbpgLHTarif.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgLHTarif.TabIndex = 84
        Me.btnPrinttbpgLHTarif.Text = "drucken"
        '
        'btnExceltbpgLHTarif
        '
        Me.btnExceltbpgLHTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgLHTarif.Image = CType(resources.GetObject("btnExceltbpgLHTarif.Image"), System.Drawing.Image)
        Me.btnExceltbpgLHTarif.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgLHTarif.Location = New System.Drawing.Point(789, 556)
        Me.btnExceltbpgLHTarif.Name = "btnExceltbpgLHTarif"
        Me.btnExceltbpgLHTarif.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgLHTarif.TabIndex = 83
        Me.btnExceltbpgLHTarif.Text = "Excel Export"
        Me.btnExceltbpgLHTarif.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddEinheitLohn
        '
        Appearance221.BackColor = System.Drawing.SystemColors.Window
        Appearance221.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddEinheitLohn.DisplayLayout.Appearance = Appearance221
        Me.uddEinheitLohn.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddEinheitLohn.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance222.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance222.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance222.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance222.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEinheitLohn.DisplayLayout.GroupByBox.Appearance = Appearance222
        Appearance223.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEinheitLohn.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance223
        Me.uddEinheitLohn.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance224.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance224.BackColor2 = System.Drawing.SystemColors.Control
        Appearance224.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance224.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddEinheitLohn.DisplayLayout.GroupByBox.PromptAppearance = Appearance224
        Me.uddEinheitLohn.DisplayLayout.MaxColScrollRegions = 1
        Me.uddEinheitLohn.DisplayLayout.MaxRowScrollRegions = 1
        Appearance225.BackColor = System.Drawing.SystemColors.Window
        Appearance225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddEinheitLohn.DisplayLayout.Override.ActiveCellAppearance = Appearance225
        Appearance226.BackColor = System.Drawing.SystemColors.Highlight
        Appearance226.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddEinheitLohn.DisplayLayout.Override.ActiveRowAppearance = Appearance226
        Me.uddEinheitLohn.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddEinheitLohn.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance227.BackColor = System.Drawing.SystemColors.Window
        Me.uddEinheitLohn.DisplayLayout.Override.CardAreaAppearance = Appearance227
        Appearance228.BorderColor = System.Drawing.Color.Silver
        Appearance228.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddEinheitLohn.DisplayLayout.Override.CellAppearance = Appearance228
        Me.uddEinheitLohn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddEinheitLohn.DisplayLayout.Override.CellPadding = 0
        Appearance229.BackColor = System.Drawing.SystemColors.Control
        Appearance229.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance229.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance229.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance229.BorderColor = System.Drawing.SystemColors.Window
        Me.uddEinheitLohn.DisplayLayout.Override.GroupByRowAppearance = Appearance229
        Appearance230.TextHAlignAsString = "Left"
        Me.uddEinheitLohn.DisplayLayout.Override.HeaderAppearance = Appearance230
        Me.uddEinheitLohn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uddEinheitLohn.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance231.BackColor = System.Drawing.SystemColors.Window
        Appearance231.BorderColor = System.Drawing.Color.Silver
        Me.uddEinheitLohn.DisplayLayout.Override.RowAppearance = Appearance231
        Me.uddEinheitLohn.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance232.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uddEinheitLohn.DisplayLayout.Override.TemplateAddRowAppearance = Appearance232
        Me.uddEinheitLohn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uddEinheitLohn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uddEinheitLohn.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uddEinheitLohn.Location = New System.Drawing.Point(356, 241)
        Me.uddEinheitLohn.Name = "uddEinheitLohn"
        Me.uddEinheitLohn.Size = New System.Drawing.Size(280, 128)
        Me.uddEinheitLohn.TabIndex = 82
        Me.uddEinheitLohn.Visible = False
        '
        'ugrLohnTarif
        '
        Me.ugrLohnTarif.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance233.BackColor = System.Drawing.SystemColors.Control
        Appearance233.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrLohnTarif.DisplayLayout.Appearance = Appearance233
        Me.ugrLohnTarif.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn32.Header.Caption = "IDStdLohn"
        UltraGridColumn32.Header.VisiblePosition = 0
        UltraGridColumn32.Width = 61
        UltraGridColumn33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn33.Header.Caption = "EinheitLohn"
        UltraGridColumn33.Header.VisiblePosition = 1
        UltraGridColumn33.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn33.Width = 198
        UltraGridColumn34.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Appearance234.TextHAlignAsString = "Right"
        UltraGridColumn34.CellAppearance = Appearance234
        UltraGridColumn34.Header.VisiblePosition = 2
        UltraGridColumn34.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn34.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn34.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.RightAlignedIntegerEditor
        UltraGridColumn34.Width = 55
        UltraGridColumn35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn35.Header.VisiblePosition = 3
        UltraGridBand22.Columns.AddRange(New Object() {UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35})
        Me.ugrLohnTarif.DisplayLayout.BandsSerializer.Add(UltraGridBand22)
        Appearance235.FontData.BoldAsString = "True"
        Me.ugrLohnTarif.DisplayLayout.CaptionAppearance = Appearance235
        Appearance236.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrLohnTarif.DisplayLayout.Override.ActiveCellAppearance = Appearance236
        Appearance237.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance237.BorderColor = System.Drawing.Color.Gray
        Appearance237.ForeColor = System.Drawing.Color.Blue
        Appearance237.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrLohnTarif.DisplayLayout.Override.ActiveRowAppearance = Appearance237
        Me.ugrLohnTarif.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrLohnTarif.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.ugrLohnTarif.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.ugrLohnTarif.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance238.BackColor = System.Drawing.Color.Transparent
        Me.ugrLohnTarif.DisplayLayout.Override.CardAreaAppearance = Appearance238
        Appearance239.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrLohnTarif.DisplayLayout.Override.CellAppearance = Appearance239
        Appearance240.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrLohnTarif.DisplayLayout.Override.DataErrorRowAppearance = Appearance240
        Appearance241.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrLohnTarif.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance241
        Me.ugrLohnTarif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance242.BorderColor = System.Drawing.Color.Silver
        Me.ugrLohnTarif.DisplayLayout.Override.RowAppearance = Appearance242
        Me.ugrLohnTarif.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance243.BackColor = System.Drawing.SystemColors.Highlight
        Appearance243.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance243.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrLohnTarif.DisplayLayout.Override.SelectedCellAppearance = Appearance243
        Appearance244.BackColor = System.Drawing.SystemColors.Info
        Appearance244.ForeColor = System.Drawing.Color.Blue
        Me.ugrLohnTarif.DisplayLayout.Override.SelectedRowAppearance = Appearance244
        Me.ugrLohnTarif.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrLohnTarif.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance245.BackColor = System.Drawing.SystemColors.Info
        Appearance245.ForeColor = System.Drawing.Color.Black
        Me.ugrLohnTarif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance245
        Me.ugrLohnTarif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance246.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout9.Appearance = Appearance246
        UltraGridColumn36.DefaultCellValue = "0"
        UltraGridColumn36.Header.VisiblePosition = 0
        UltraGridColumn36.MaskInput = ""
        UltraGridColumn36.Width = 63
        UltraGridColumn37.Header.VisiblePosition = 1
        UltraGridColumn37.Width = 339
        UltraGridBand23.Columns.AddRange(New Object() {UltraGridColumn36, UltraGridColumn37})
        UltraGridLayout9.BandsSerializer.Add(UltraGridBand23)
        UltraGridLayout9.Key = "test"
        Appearance247.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance247.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout9.Override.ActiveRowAppearance = Appearance247
        UltraGridLayout9.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout9.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        UltraGridLayout9.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        UltraGridLayout9.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance248.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout9.Override.CardAreaAppearance = Appearance248
        Appearance249.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout9.Override.DataErrorRowAppearance = Appearance249
        Appearance250.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout9.Override.DataErrorRowSelectorAppearance = Appearance250
        Appearance251.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout9.Override.RowAppearance = Appearance251
        Appearance252.BackColor = System.Drawing.SystemColors.Highlight
        Appearance252.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout9.Override.SelectedCellAppearance = Appearance252
        Appearance253.BackColor = System.Drawing.SystemColors.Info
        Appearance253.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout9.Override.SelectedRowAppearance = Appearance253
        UltraGridLayout9.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout9.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance254.BackColor = System.Drawing.SystemColors.Info
        Appearance254.ForeColor = System.Drawing.Color.Black
        UltraGridLayout9.Override.TemplateAddRowAppearance = Appearance254
        Me.ugrLohnTarif.Layouts.Add(UltraGridLayout9)
        Me.ugrLohnTarif.Location = New System.Drawing.Point(24, 24)
        Me.ugrLohnTarif.Name = "ugrLohnTarif"
        Me.ugrLohnTarif.Size = New System.Drawing.Size(720, 521)
        Me.ugrLohnTarif.TabIndex = 17
        Me.ugrLohnTarif.Text = "Lohn-Tarif verwalten"
        Me.ugrLohnTarif.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'tbpgLHStd
        '
        Me.tbpgLHStd.Controls.Add(Me.btnPrinttbpgLohnStd)
        Me.tbpgLHStd.Controls.Add(Me.btnExceltbpgLohnStd)
        Me.tbpgLHStd.Controls.Add(Me.ugrLohnStunde)
        Me.tbpgLHStd.Location = New System.Drawing.Point(4, 58)
        Me.tbpgLHStd.Name = "tbpgLHStd"
        Me.tbpgLHStd.Size = New System.Drawing.Size(992, 592)
        Me.tbpgLHStd.TabIndex = 30
        Me.tbpgLHStd.Text = "Lohn-Stunde"
        Me.tbpgLHStd.UseVisualStyleBackColor = True
        '
        'btnPrinttbpgLohnStd
        '
        Me.btnPrinttbpgLohnStd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinttbpgLohnStd.Image = CType(resources.GetObject("btnPrinttbpgLohnStd.Image"), System.Drawing.Image)
        Me.btnPrinttbpgLohnStd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgLohnStd.Location = New System.Drawing.Point(886, 554)
        Me.btnPrinttbpgLohnStd.Name = "btnPrinttbpgLohnStd"
        Me.btnPrinttbpgLohnStd.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgLohnStd.TabIndex = 19
        Me.btnPrinttbpgLohnStd.Text = "drucken"
        '
        'btnExceltbpgLohnStd
        '
        Me.btnExceltbpgLohnStd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExceltbpgLohnStd.Image = CType(resources.GetObject("btnExceltbpgLohnStd.Image"), System.Drawing.Image)
        Me.btnExceltbpgLohnStd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgLohnStd.Location = New System.Drawing.Point(788, 554)
        Me.btnExceltbpgLohnStd.Name = "btnExceltbpgLohnStd"
        Me.btnExceltbpgLohnStd.Size = New System.Drawing.Size(88, 24)
        Me.btnExceltbpgLohnStd.TabIndex = 18
        Me.btnExceltbpgLohnStd.Text = "Excel Export"
        Me.btnExceltbpgLohnStd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrLohnStunde
        '
        Me.ugrLohnStunde.Cursor = System.Windows.Forms.Cursors.Arrow
        Appearance255.BackColor = System.Drawing.SystemColors.Control
        Appearance255.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ugrLohnStunde.DisplayLayout.Appearance = Appearance255
        Me.ugrLohnStunde.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn38.Header.Caption = "IDStdLohn"
        UltraGridColumn38.Header.VisiblePosition = 0
        UltraGridColumn38.Width = 73
        Appearance256.TextHAlignAsString = "Right"
        UltraGridColumn39.CellAppearance = Appearance256
        UltraGridColumn39.Header.VisiblePosition = 1
        UltraGridColumn39.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn39.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn39.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn39.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.RightAlignedIntegerEditor
        UltraGridColumn39.Width = 80
        UltraGridColumn40.Header.VisiblePosition = 2
        UltraGridBand24.Columns.AddRange(New Object() {UltraGridColumn38, UltraGridColumn39, UltraGridColumn40})
        Me.ugrLohnStunde.DisplayLayout.BandsSerializer.Add(UltraGridBand24)
        Appearance257.FontData.BoldAsString = "True"
        Me.ugrLohnStunde.DisplayLayout.CaptionAppearance = Appearance257
        Appearance258.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrLohnStunde.DisplayLayout.Override.ActiveCellAppearance = Appearance258
        Appearance259.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance259.BorderColor = System.Drawing.Color.Gray
        Appearance259.ForeColor = System.Drawing.Color.Blue
        Appearance259.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrLohnStunde.DisplayLayout.Override.ActiveRowAppearance = Appearance259
        Me.ugrLohnStunde.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrLohnStunde.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.ugrLohnStunde.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.ugrLohnStunde.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance260.BackColor = System.Drawing.Color.Transparent
        Me.ugrLohnStunde.DisplayLayout.Override.CardAreaAppearance = Appearance260
        Appearance261.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrLohnStunde.DisplayLayout.Override.CellAppearance = Appearance261
        Appearance262.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrLohnStunde.DisplayLayout.Override.DataErrorRowAppearance = Appearance262
        Appearance263.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrLohnStunde.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance263
        Me.ugrLohnStunde.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance264.BorderColor = System.Drawing.Color.Silver
        Me.ugrLohnStunde.DisplayLayout.Override.RowAppearance = Appearance264
        Me.ugrLohnStunde.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance265.BackColor = System.Drawing.SystemColors.Highlight
        Appearance265.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance265.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrLohnStunde.DisplayLayout.Override.SelectedCellAppearance = Appearance265
        Appearance266.BackColor = System.Drawing.SystemColors.Info
        Appearance266.ForeColor = System.Drawing.Color.Blue
        Me.ugrLohnStunde.DisplayLayout.Override.SelectedRowAppearance = Appearance266
        Me.ugrLohnStunde.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrLohnStunde.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance267.BackColor = System.Drawing.SystemColors.Info
        Appearance267.ForeColor = System.Drawing.Color.Black
        Me.ugrLohnStunde.DisplayLayout.Override.TemplateAddRowAppearance = Appearance267
        Me.ugrLohnStunde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Appearance268.BackColor = System.Drawing.SystemColors.Control
        UltraGridLayout10.Appearance = Appearance268
        UltraGridColumn41.DefaultCellValue = "0"
        UltraGridColumn41.Header.VisiblePosition = 0
        UltraGridColumn41.MaskInput = ""
        UltraGridColumn41.Width = 63
        UltraGridColumn42.Header.VisiblePosition = 1
        UltraGridColumn42.Width = 339
        UltraGridBand25.Columns.AddRange(New Object() {UltraGridColumn41, UltraGridColumn42})
        UltraGridLayout10.BandsSerializer.Add(UltraGridBand25)
        UltraGridLayout10.Key = "test"
        Appearance269.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance269.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout10.Override.ActiveRowAppearance = Appearance269
        UltraGridLayout10.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        UltraGridLayout10.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        UltraGridLayout10.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        UltraGridLayout10.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance270.BackColor = System.Drawing.Color.Transparent
        UltraGridLayout10.Override.CardAreaAppearance = Appearance270
        Appearance271.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout10.Override.DataErrorRowAppearance = Appearance271
        Appearance272.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraGridLayout10.Override.DataErrorRowSelectorAppearance = Appearance272
        Appearance273.BorderColor = System.Drawing.Color.LightGray
        UltraGridLayout10.Override.RowAppearance = Appearance273
        Appearance274.BackColor = System.Drawing.SystemColors.Highlight
        Appearance274.ForeColor = System.Drawing.SystemColors.HighlightText
        UltraGridLayout10.Override.SelectedCellAppearance = Appearance274
        Appearance275.BackColor = System.Drawing.SystemColors.Info
        Appearance275.ForeColor = System.Drawing.Color.Blue
        UltraGridLayout10.Override.SelectedRowAppearance = Appearance275
        UltraGridLayout10.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        UltraGridLayout10.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance276.BackColor = System.Drawing.SystemColors.Info
        Appearance276.ForeColor = System.Drawing.Color.Black
        UltraGridLayout10.Override.TemplateAddRowAppearance = Appearance276
        Me.ugrLohnStunde.Layouts.Add(UltraGridLayout10)
        Me.ugrLohnStunde.Location = New System.Drawing.Point(24, 24)
        Me.ugrLohnStunde.Name = "ugrLohnStunde"
        Me.ugrLohnStunde.Size = New System.Drawing.Size(436, 521)
        Me.ugrLohnStunde.TabIndex = 16
        Me.ugrLohnStunde.Text = "Stunden-Lohn verwalten"
        Me.ugrLohnStunde.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'tbpgBaumzu
        '
        Me.tbpgBaumzu.BackColor = System.Drawing.Color.Transparent
        Me.tbpgBaumzu.Controls.Add(Me.uddELDATBA)
        Me.tbpgBaumzu.Controls.Add(Me.btnPrinttbpgBaumzu)
        Me.tbpgBaumzu.Controls.Add(Me.btnExceltbpgBaumzu)
        Me.tbpgBaumzu.Controls.Add(Me.ugrBaumzu)
        Me.tbpgBaumzu.Controls.Add(Me.uddRinde)
        Me.tbpgBaumzu.Controls.Add(Me.uddHoehenstufe)
        Me.tbpgBaumzu.Controls.Add(Me.uddAstDurchmesser)
        Me.tbpgBaumzu.Controls.Add(Me.uddNvDerbholz)
        Me.tbpgBaumzu.Controls.Add(Me.uddAufarbeitungszopf)
        Me.tbpgBaumzu.Controls.Add(Me.uddSchaftform)
        Me.tbpgBaumzu.Controls.Add(Me.uddFormigkeit)
        Me.tbpgBaumzu.Controls.Add(Me.uddEholz)
        Me.tbpgBaumzu.Controls.Add(Me.uddmRdmBHD)
        Me.tbpgBaumzu.Controls.Add(Me.uddGewicht)
        Me.tbpgBaumzu.Controls.Add(Me.uddEST2)
        Me.tbpgBaumzu.Controls.Add(Me.uddEST1)
        Me.tbpgBaumzu.Controls.Add(Me.uddBHDKurve)
        Me.tbpgBaumzu.Controls.Add(Me.uddHoehenkurve)
        Me.tbpgBaumzu.Controls.Add(Me.uddBDAT)
        Me.tbpgBaumzu.Controls.Add(Me.uddBaGrNbLb)
        Me.tbpgBaumzu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpgBaumzu.Location = New System.Drawing.Point(4, 58)
        Me.tbpgBaumzu.Name = "tbpgBaumzu"
        Me.tbpgBaumzu.Size = New System.Drawing.Size(992, 592)
        Me.tbpgBaumzu.TabIndex = 2
        Me.tbpgBaumzu.Text = "Baumarten-Zuordnung"
        Me.tbpgBaumzu.UseVisualStyleBackColor = True
        Me.tbpgBaumzu.Visible = False
        '
        'uddELDATBA
        '
        Appearance277.BackColor = System.Drawing.SystemColors.Window
        Appearance277.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uddELDATBA.DisplayLayout.Appearance = Appearance277
        UltraGridColumn43.Header.VisiblePosition = 0
        UltraGridColumn44.Header.VisiblePosition = 1
        UltraGridColumn45.Header.VisiblePosition = 2
        UltraGridBand26.Columns.AddRange(New Object() {UltraGridColumn43, UltraGridColumn44, UltraGridColumn45})
        Me.uddELDATBA.DisplayLayout.BandsSerializer.Add(UltraGridBand26)
        Me.uddELDATBA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddELDATBA.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance278.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance278.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance278.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance278.BorderColor = System.Drawing.SystemColors.Window
        Me.uddELDATBA.DisplayLayout.GroupByBox.Appearance = Appearance278
        Appearance279.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddELDATBA.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance279
        Me.uddELDATBA.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance280.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance280.BackColor2 = System.Drawing.SystemColors.Control
        Appearance280.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance280.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uddELDATBA.DisplayLayout.GroupByBox.PromptAppearance = Appearance280
        Me.uddELDATBA.DisplayLayout.MaxColScrollRegions = 1
        Me.uddELDATBA.DisplayLayout.MaxRowScrollRegions = 1
        Appearance281.BackColor = System.Drawing.SystemColors.Window
        Appearance281.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uddELDATBA.DisplayLayout.Override.ActiveCellAppearance = Appearance281
        Appearance282.BackColor = System.Drawing.SystemColors.Highlight
        Appearance282.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uddELDATBA.DisplayLayout.Override.ActiveRowAppearance = Appearance282
        Me.uddELDATBA.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddELDATBA.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance283.BackColor = System.Drawing.SystemColors.Window
        Me.uddELDATBA.DisplayLayout.Override.CardAreaAppearance = Appearance283
        Appearance284.BorderColor = System.Drawing.Color.Silver
        Appearance284.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uddELDATBA.DisplayLayout.Override.CellAppearance = Appearance284
        Me.uddELDATBA.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uddELDATBA.DisplayLayout.Override.CellPadding = 0
        Appearance285.BackColor = System.Drawing.SystemColors.Control
        Appearance285.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance285.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance285.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance285.BorderColor = System.Drawing.SystemColors.Window
        Me.uddELDATBA.DisplayLayout.Override.GroupByRowAppearance = Appearance285
        Appearance286.TextHAlignAsString = "Left"
        Me.uddELDATBA.DisplayLayout.Override.HeaderAppearance = Appearance286
        Me.uddELDATBA.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    End Sub

#End Region

End Class
