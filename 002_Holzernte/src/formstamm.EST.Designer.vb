Partial Class formstamm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand17 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1LohnStd", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStdLohn")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StdLohn")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand18 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM6KlasseEST", -1)
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDESTKl")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ESTKlName")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VonDm_cmoR")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BisDm_cmoR")
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ugrVerf.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance100.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrVerf.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance101.BorderColor = System.Drawing.Color.Gray
        Appearance101.ForeColor = System.Drawing.Color.Blue
        Appearance101.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrVerf.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.ugrVerf.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugrVerf.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.ugrVerf.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.ugrVerf.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Me.ugrVerf.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrVerf.DisplayLayout.Override.CellAppearance = Appearance103
        Appearance104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrVerf.DisplayLayout.Override.DataErrorRowAppearance = Appearance104
        Appearance105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrVerf.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance105
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.ugrVerf.DisplayLayout.Override.RowAppearance = Appearance106
        Appearance107.BackColor = System.Drawing.SystemColors.Highlight
        Appearance107.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance107.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrVerf.DisplayLayout.Override.SelectedCellAppearance = Appearance107
        Appearance108.BackColor = System.Drawing.SystemColors.Info
        Appearance108.ForeColor = System.Drawing.Color.Blue
        Me.ugrVerf.DisplayLayout.Override.SelectedRowAppearance = Appearance108
        Me.ugrVerf.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrVerf.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance109.BackColor = System.Drawing.SystemColors.Info
        Appearance109.ForeColor = System.Drawing.Color.Black
        Me.ugrVerf.DisplayLayout.Override.TemplateAddRowAppearance = Appearance109
        Me.ugrVerf.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrVerf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ugrVerf.Location = New System.Drawing.Point(3, 3)
        Me.ugrVerf.Name = "ugrVerf"
        Me.ugrVerf.Size = New System.Drawing.Size(961, 154)
        Me.ugrVerf.TabIndex = 163
        Me.ugrVerf.Text = "Arbeits-Verfahren"
        Me.ugrVerf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grpEST
        '
        Me.grpEST.Controls.Add(Me.grpSeilZu)
        Me.grpEST.Controls.Add(Me.grpSach)
        Me.grpEST.Controls.Add(Me.GroupBox2)
        Me.grpEST.Controls.Add(Me.grpZusatz)
        Me.grpEST.Controls.Add(Me.grpZuAb)
        Me.grpEST.Controls.Add(Me.grpTarif)
        Me.grpEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpEST.Location = New System.Drawing.Point(975, 326)
        Me.grpEST.Name = "grpEST"
        Me.grpEST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpEST.Size = New System.Drawing.Size(643, 250)
        Me.grpEST.TabIndex = 162
        Me.grpEST.TabStop = False
        Me.grpEST.Text = "E S T"
        '
        'grpSeilZu
        '
        Me.grpSeilZu.Controls.Add(Me.nudArbp)
        Me.grpSeilZu.Controls.Add(Me.lblArbp)
        Me.grpSeilZu.Controls.Add(Me.nudMSp)
        Me.grpSeilZu.Controls.Add(Me.lblMSp)
        Me.grpSeilZu.Controls.Add(Me.nudArb)
        Me.grpSeilZu.Controls.Add(Me.lblZuArb)
        Me.grpSeilZu.Controls.Add(Me.nudMSm)
        Me.grpSeilZu.Controls.Add(Me.lblZuSeil)
        Me.grpSeilZu.Controls.Add(Me.nud30)
        Me.grpSeilZu.Controls.Add(Me.lblMSm)
        Me.grpSeilZu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSeilZu.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpSeilZu.Location = New System.Drawing.Point(233, 153)
        Me.grpSeilZu.Name = "grpSeilZu"
        Me.grpSeilZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpSeilZu.Size = New System.Drawing.Size(404, 93)
        Me.grpSeilZu.TabIndex = 152
        Me.grpSeilZu.TabStop = False
        Me.grpSeilZu.Text = "Zu-/Abschläge"
        '
        'nudArbp
        '
        Me.nudArbp.DecimalPlaces = 1
        Me.nudArbp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudArbp.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudArbp.Location = New System.Drawing.Point(158, 61)
        Me.nudArbp.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudArbp.Name = "nudArbp"
        Me.nudArbp.Size = New System.Drawing.Size(64, 20)
        Me.nudArbp.TabIndex = 134
        Me.nudArbp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblArbp
        '
        Me.lblArbp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArbp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArbp.Location = New System.Drawing.Point(11, 59)
        Me.lblArbp.Name = "lblArbp"
        Me.lblArbp.Size = New System.Drawing.Size(145, 21)
        Me.lblArbp.TabIndex = 135
        Me.lblArbp.Text = "Arbeiter [%] :"
        Me.lblArbp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudMSp
        '
        Me.nudMSp.DecimalPlaces = 1
        Me.nudMSp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMSp.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMSp.Location = New System.Drawing.Point(334, 61)
        Me.nudMSp.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudMSp.Name = "nudMSp"
        Me.nudMSp.Size = New System.Drawing.Size(64, 20)
        Me.nudMSp.TabIndex = 132
        Me.nudMSp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMSp
        '
        Me.lblMSp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMSp.Location = New System.Drawing.Point(239, 59)
        Me.lblMSp.Name = "lblMSp"
        Me.lblMSp.Size = New System.Drawing.Size(89, 21)
        Me.lblMSp.TabIndex = 133
        Me.lblMSp.Text = "MS [%] :"
        Me.lblMSp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudArb
        '
        Me.nudArb.DecimalPlaces = 1
        Me.nudArb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudArb.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudArb.Location = New System.Drawing.Point(158, 40)
        Me.nudArb.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudArb.Name = "nudArb"
        Me.nudArb.Size = New System.Drawing.Size(64, 20)
        Me.nudArb.TabIndex = 130
        Me.nudArb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblZuArb
        '
        Me.lblZuArb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZuArb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZuArb.Location = New System.Drawing.Point(11, 38)
        Me.lblZuArb.Name = "lblZuArb"
        Me.lblZuArb.Size = New System.Drawing.Size(145, 21)
        Me.lblZuArb.TabIndex = 131
        Me.lblZuArb.Text = "Arbeiter [min/Baum] :"
        Me.lblZuArb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudMSm
        '
        Me.nudMSm.DecimalPlaces = 1
        Me.nudMSm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMSm.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMSm.Location = New System.Drawing.Point(334, 38)
        Me.nudMSm.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMSm.Name = "nudMSm"
        Me.nudMSm.Size = New System.Drawing.Size(64, 20)
        Me.nudMSm.TabIndex = 128
        Me.nudMSm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblZuSeil
        '
        Me.lblZuSeil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZuSeil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZuSeil.Location = New System.Drawing.Point(11, 17)
        Me.lblZuSeil.Name = "lblZuSeil"
        Me.lblZuSeil.Size = New System.Drawing.Size(145, 21)
        Me.lblZuSeil.TabIndex = 127
        Me.lblZuSeil.Text = "Zu- / Abschlag A [%]  :"
        Me.lblZuSeil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nud30
        '
        Me.nud30.DecimalPlaces = 1
        Me.nud30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud30.Location = New System.Drawing.Point(158, 19)
        Me.nud30.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nud30.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.nud30.Name = "nud30"
        Me.nud30.Size = New System.Drawing.Size(64, 20)
        Me.nud30.TabIndex = 126
        Me.nud30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMSm
        '
        Me.lblMSm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMSm.Location = New System.Drawing.Point(239, 38)
        Me.lblMSm.Name = "lblMSm"
        Me.lblMSm.Size = New System.Drawing.Size(89, 21)
        Me.lblMSm.TabIndex = 129
        Me.lblMSm.Text = "MS [min/Baum] :"
        Me.lblMSm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpSach
        '
        Me.grpSach.Controls.Add(Me.uneMietsatz)
        Me.grpSach.Controls.Add(Me.uneESTWZGFakt)
        Me.grpSach.Controls.Add(Me.lblMietsatz)
        Me.grpSach.Controls.Add(Me.uneESTMSSatz)
        Me.grpSach.Controls.Add(Me.uneESTSeilGSach)
        Me.grpSach.Controls.Add(Me.lblESTMSSatz)
        Me.grpSach.Controls.Add(Me.lblESTWZGeldfakt)
        Me.grpSach.Controls.Add(Me.lblESTSeilGSach)
        Me.grpSach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSach.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpSach.Location = New System.Drawing.Point(233, 44)
        Me.grpSach.Name = "grpSach"
        Me.grpSach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpSach.Size = New System.Drawing.Size(231, 106)
        Me.grpSach.TabIndex = 74
        Me.grpSach.TabStop = False
        Me.grpSach.Text = "Sachkosten"
        '
        'uneMietsatz
        '
        Me.uneMietsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneMietsatz.Location = New System.Drawing.Point(157, 79)
        Me.uneMietsatz.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneMietsatz.MaskInput = "nnn.nn"
        Me.uneMietsatz.Name = "uneMietsatz"
        Me.uneMietsatz.NullText = "0"
        Me.uneMietsatz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneMietsatz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneMietsatz.Size = New System.Drawing.Size(64, 21)
        Me.uneMietsatz.TabIndex = 110
        '
        'uneESTWZGFakt
        '
        Me.uneESTWZGFakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneESTWZGFakt.Location = New System.Drawing.Point(157, 37)
        Me.uneESTWZGFakt.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneESTWZGFakt.MaskInput = "nnn.nn"
        Me.uneESTWZGFakt.Name = "uneESTWZGFakt"
        Me.uneESTWZGFakt.NullText = "0"
        Me.uneESTWZGFakt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneESTWZGFakt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneESTWZGFakt.Size = New System.Drawing.Size(64, 21)
        Me.uneESTWZGFakt.TabIndex = 108
        '
        'lblMietsatz
        '
        Me.lblMietsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMietsatz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMietsatz.Location = New System.Drawing.Point(8, 79)
        Me.lblMietsatz.Name = "lblMietsatz"
        Me.lblMietsatz.Size = New System.Drawing.Size(132, 21)
        Me.lblMietsatz.TabIndex = 107
        Me.lblMietsatz.Text = "Mietsatz [EUR/MAS] :"
        Me.lblMietsatz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneESTMSSatz
        '
        Me.uneESTMSSatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneESTMSSatz.Location = New System.Drawing.Point(157, 57)
        Me.uneESTMSSatz.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneESTMSSatz.MaskInput = "nnn.nn"
        Me.uneESTMSSatz.Name = "uneESTMSSatz"
        Me.uneESTMSSatz.NullText = "0"
        Me.uneESTMSSatz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneESTMSSatz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneESTMSSatz.Size = New System.Drawing.Size(64, 21)
        Me.uneESTMSSatz.TabIndex = 106
        '
        'uneESTSeilGSach
        '
        Me.uneESTSeilGSach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneESTSeilGSach.Location = New System.Drawing.Point(157, 16)
        Me.uneESTSeilGSach.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneESTSeilGSach.MaskInput = "nnn.nn"
        Me.uneESTSeilGSach.Name = "uneESTSeilGSach"
        Me.uneESTSeilGSach.NullText = "0"
        Me.uneESTSeilGSach.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneESTSeilGSach.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneESTSeilGSach.Size = New System.Drawing.Size(64, 21)
        Me.uneESTSeilGSach.TabIndex = 102
        '
        'lblESTMSSatz
        '
        Me.lblESTMSSatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTMSSatz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESTMSSatz.Location = New System.Drawing.Point(8, 58)
        Me.lblESTMSSatz.Name = "lblESTMSSatz"
        Me.lblESTMSSatz.Size = New System.Drawing.Size(117, 21)
        Me.lblESTMSSatz.TabIndex = 98
        Me.lblESTMSSatz.Text = "MS-Satz [EUR/h] :"
        Me.lblESTMSSatz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblESTWZGeldfakt
        '
        Me.lblESTWZGeldfakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTWZGeldfakt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESTWZGeldfakt.Location = New System.Drawing.Point(8, 37)
        Me.lblESTWZGeldfakt.Name = "lblESTWZGeldfakt"
        Me.lblESTWZGeldfakt.Size = New System.Drawing.Size(163, 21)
        Me.lblESTWZGeldfakt.TabIndex = 96
        Me.lblESTWZGeldfakt.Text = "Werkzeug Geldfakt. [EUR/h] :"
        Me.lblESTWZGeldfakt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblESTSeilGSach
        '
        Me.lblESTSeilGSach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTSeilGSach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESTSeilGSach.Location = New System.Drawing.Point(8, 16)
        Me.lblESTSeilGSach.Name = "lblESTSeilGSach"
        Me.lblESTSeilGSach.Size = New System.Drawing.Size(143, 21)
        Me.lblESTSeilGSach.TabIndex = 42
        Me.lblESTSeilGSach.Text = "MS-Geldfakt. [Ct/min] :"
        Me.lblESTSeilGSach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudZeitgrad)
        Me.GroupBox2.Controls.Add(Me.lblZeitgrad)
        Me.GroupBox2.Controls.Add(Me.uneSockel)
        Me.GroupBox2.Controls.Add(Me.lblSockel)
        Me.GroupBox2.Controls.Add(Me.uneVerdienstGr)
        Me.GroupBox2.Controls.Add(Me.lblVerdienstGr)
        Me.GroupBox2.Controls.Add(Me.uneGarantieLohn)
        Me.GroupBox2.Controls.Add(Me.lblGarantieLohn)
        Me.GroupBox2.Controls.Add(Me.ucbLohnEST)
        Me.GroupBox2.Controls.Add(Me.nudESTLNKPZ)
        Me.GroupBox2.Controls.Add(Me.uneESTSeilG)
        Me.GroupBox2.Controls.Add(Me.lblESTDef1Lohn)
        Me.GroupBox2.Controls.Add(Me.lblESTLNKpz)
        Me.GroupBox2.Controls.Add(Me.lblESTSeilG)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox2.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(221, 172)
        Me.GroupBox2.TabIndex = 73
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lohnkosten"
        '
        'nudZeitgrad
        '
        Me.nudZeitgrad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudZeitgrad.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudZeitgrad.Location = New System.Drawing.Point(147, 81)
        Me.nudZeitgrad.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudZeitgrad.Name = "nudZeitgrad"
        Me.nudZeitgrad.Size = New System.Drawing.Size(64, 20)
        Me.nudZeitgrad.TabIndex = 112
        Me.nudZeitgrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblZeitgrad
        '
        Me.lblZeitgrad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZeitgrad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZeitgrad.Location = New System.Drawing.Point(9, 79)
        Me.lblZeitgrad.Name = "lblZeitgrad"
        Me.lblZeitgrad.Size = New System.Drawing.Size(132, 21)
        Me.lblZeitgrad.TabIndex = 111
        Me.lblZeitgrad.Text = "Zeitgrad [%]  :"
        Me.lblZeitgrad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneSockel
        '
        Me.uneSockel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneSockel.Location = New System.Drawing.Point(147, 142)
        Me.uneSockel.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneSockel.MaskInput = "nnn.nn"
        Me.uneSockel.Name = "uneSockel"
        Me.uneSockel.NullText = "0"
        Me.uneSockel.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneSockel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneSockel.Size = New System.Drawing.Size(64, 21)
        Me.uneSockel.TabIndex = 110
        '
        'lblSockel
        '
        Me.lblSockel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSockel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSockel.Location = New System.Drawing.Point(9, 142)
        Me.lblSockel.Name = "lblSockel"
        Me.lblSockel.Size = New System.Drawing.Size(132, 21)
        Me.lblSockel.TabIndex = 109
        Me.lblSockel.Text = "Sockellohn [EUR/h] :"
        Me.lblSockel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneVerdienstGr
        '
        Me.uneVerdienstGr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneVerdienstGr.Location = New System.Drawing.Point(147, 121)
        Me.uneVerdienstGr.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneVerdienstGr.MaskInput = "nnn.nn"
        Me.uneVerdienstGr.Name = "uneVerdienstGr"
        Me.uneVerdienstGr.NullText = "0"
        Me.uneVerdienstGr.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneVerdienstGr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneVerdienstGr.Size = New System.Drawing.Size(64, 21)
        Me.uneVerdienstGr.TabIndex = 108
        '
        'lblVerdienstGr
        '
        Me.lblVerdienstGr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerdienstGr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerdienstGr.Location = New System.Drawing.Point(9, 121)
        Me.lblVerdienstGr.Name = "lblVerdienstGr"
        Me.lblVerdienstGr.Size = New System.Drawing.Size(132, 21)
        Me.lblVerdienstGr.TabIndex = 107
        Me.lblVerdienstGr.Text = "Verdienstgrenze [EUR] :"
        Me.lblVerdienstGr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uneGarantieLohn
        '
        Me.uneGarantieLohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneGarantieLohn.Location = New System.Drawing.Point(147, 100)
        Me.uneGarantieLohn.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneGarantieLohn.MaskInput = "nnn.nn"
        Me.uneGarantieLohn.Name = "uneGarantieLohn"
        Me.uneGarantieLohn.NullText = "0"
        Me.uneGarantieLohn.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneGarantieLohn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneGarantieLohn.Size = New System.Drawing.Size(64, 21)
        Me.uneGarantieLohn.TabIndex = 106
        '
        'lblGarantieLohn
        '
        Me.lblGarantieLohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarantieLohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGarantieLohn.Location = New System.Drawing.Point(9, 100)
        Me.lblGarantieLohn.Name = "lblGarantieLohn"
        Me.lblGarantieLohn.Size = New System.Drawing.Size(132, 21)
        Me.lblGarantieLohn.TabIndex = 105
        Me.lblGarantieLohn.Text = "Garantielohn [EUR/h] :"
        Me.lblGarantieLohn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbLohnEST
        '
        Appearance110.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbLohnEST.Appearance = Appearance110
        Me.ucbLohnEST.CheckedListSettings.CheckStateMember = ""
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbLohnEST.DisplayLayout.Appearance = Appearance111
        UltraGridColumn31.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.Width = 77
        UltraGridColumn32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn32.Header.VisiblePosition = 1
        UltraGridColumn32.Width = 67
        UltraGridColumn33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn33.Header.VisiblePosition = 2
        UltraGridColumn33.Width = 184
        UltraGridBand17.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32, UltraGridColumn33})
        Me.ucbLohnEST.DisplayLayout.BandsSerializer.Add(UltraGridBand17)
        Me.ucbLohnEST.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbLohnEST.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance112.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohnEST.DisplayLayout.GroupByBox.Appearance = Appearance112
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohnEST.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance113
        Me.ucbLohnEST.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance114.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance114.BackColor2 = System.Drawing.SystemColors.Control
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbLohnEST.DisplayLayout.GroupByBox.PromptAppearance = Appearance114
        Me.ucbLohnEST.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbLohnEST.DisplayLayout.MaxRowScrollRegions = 1
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbLohnEST.DisplayLayout.Override.ActiveCellAppearance = Appearance115
        Appearance116.BackColor = System.Drawing.SystemColors.Highlight
        Appearance116.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbLohnEST.DisplayLayout.Override.ActiveRowAppearance = Appearance116
        Me.ucbLohnEST.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbLohnEST.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.ucbLohnEST.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Appearance118.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbLohnEST.DisplayLayout.Override.CellAppearance = Appearance118
        Me.ucbLohnEST.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbLohnEST.DisplayLayout.Override.CellPadding = 0
        Appearance119.BackColor = System.Drawing.SystemColors.Control
        Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance119.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbLohnEST.DisplayLayout.Override.GroupByRowAppearance = Appearance119
        Appearance120.TextHAlignAsString = "Left"
        Me.ucbLohnEST.DisplayLayout.Override.HeaderAppearance = Appearance120
        Me.ucbLohnEST.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbLohnEST.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.BorderColor = System.Drawing.Color.Silver
        Me.ucbLohnEST.DisplayLayout.Override.RowAppearance = Appearance121
        Me.ucbLohnEST.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance122.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbLohnEST.DisplayLayout.Override.TemplateAddRowAppearance = Appearance122
        Me.ucbLohnEST.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbLohnEST.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbLohnEST.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbLohnEST.Enabled = False
        Me.ucbLohnEST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbLohnEST.Location = New System.Drawing.Point(147, 36)
        Me.ucbLohnEST.Name = "ucbLohnEST"
        Me.ucbLohnEST.Size = New System.Drawing.Size(64, 23)
        Me.ucbLohnEST.SyncWithCurrencyManager = True
        Me.ucbLohnEST.TabIndex = 104
        '
        'nudESTLNKPZ
        '
        Me.nudESTLNKPZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudESTLNKPZ.Location = New System.Drawing.Point(147, 59)
        Me.nudESTLNKPZ.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudESTLNKPZ.Name = "nudESTLNKPZ"
        Me.nudESTLNKPZ.Size = New System.Drawing.Size(64, 20)
        Me.nudESTLNKPZ.TabIndex = 103
        Me.nudESTLNKPZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uneESTSeilG
        '
        Me.uneESTSeilG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneESTSeilG.Location = New System.Drawing.Point(147, 16)
        Me.uneESTSeilG.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneESTSeilG.MaskInput = "nnn.nn"
        Me.uneESTSeilG.Name = "uneESTSeilG"
        Me.uneESTSeilG.NullText = "0"
        Me.uneESTSeilG.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.uneESTSeilG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneESTSeilG.Size = New System.Drawing.Size(64, 21)
        Me.uneESTSeilG.TabIndex = 102
        '
        'lblESTDef1Lohn
        '
        Me.lblESTDef1Lohn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTDef1Lohn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESTDef1Lohn.Location = New System.Drawing.Point(9, 37)
        Me.lblESTDef1Lohn.Name = "lblESTDef1Lohn"
        Me.lblESTDef1Lohn.Size = New System.Drawing.Size(117, 21)
        Me.lblESTDef1Lohn.TabIndex = 98
        Me.lblESTDef1Lohn.Text = "Lohn [EUR/h] :"
        Me.lblESTDef1Lohn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblESTLNKpz
        '
        Me.lblESTLNKpz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTLNKpz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESTLNKpz.Location = New System.Drawing.Point(9, 58)
        Me.lblESTLNKpz.Name = "lblESTLNKpz"
        Me.lblESTLNKpz.Size = New System.Drawing.Size(132, 21)
        Me.lblESTLNKpz.TabIndex = 96
        Me.lblESTLNKpz.Text = "Lohnnebenkosten [%]  :"
        Me.lblESTLNKpz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblESTSeilG
        '
        Me.lblESTSeilG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTSeilG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESTSeilG.Location = New System.Drawing.Point(9, 16)
        Me.lblESTSeilG.Name = "lblESTSeilG"
        Me.lblESTSeilG.Size = New System.Drawing.Size(143, 21)
        Me.lblESTSeilG.TabIndex = 42
        Me.lblESTSeilG.Text = "Arbeiter-Geldfakt. [Ct/min] :"
        Me.lblESTSeilG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpZusatz
        '
        Me.grpZusatz.Controls.Add(Me.Label5)
        Me.grpZusatz.Controls.Add(Me.cbHandentr)
        Me.grpZusatz.Controls.Add(Me.nudStossl)
        Me.grpZusatz.Controls.Add(Me.lblStossl)
        Me.grpZusatz.Controls.Add(Me.nudVorliefentfIS)
        Me.grpZusatz.Controls.Add(Me.nudVorliefentfIL)
        Me.grpZusatz.Controls.Add(Me.grpHand)
        Me.grpZusatz.Controls.Add(Me.lblVorliefentfIS)
        Me.grpZusatz.Controls.Add(Me.lblVorliefentfIL)
        Me.grpZusatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpZusatz.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpZusatz.Location = New System.Drawing.Point(467, 44)
        Me.grpZusatz.Name = "grpZusatz"
        Me.grpZusatz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpZusatz.Size = New System.Drawing.Size(173, 205)
        Me.grpZusatz.TabIndex = 76
        Me.grpZusatz.TabStop = False
        Me.grpZusatz.Text = "Zusatzangaben"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Location = New System.Drawing.Point(6, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 21)
        Me.Label5.TabIndex = 124
        Me.Label5.Text = "__________________________________________________"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbHandentr
        '
        Me.cbHandentr.AutoSize = True
        Me.cbHandentr.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbHandentr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHandentr.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.cbHandentr.Location = New System.Drawing.Point(5, 92)
        Me.cbHandentr.Margin = New System.Windows.Forms.Padding(0)
        Me.cbHandentr.Name = "cbHandentr"
        Me.cbHandentr.Size = New System.Drawing.Size(105, 17)
        Me.cbHandentr.TabIndex = 122
        Me.cbHandentr.Text = "Handentrindung "
        Me.cbHandentr.UseVisualStyleBackColor = True
        '
        'nudStossl
        '
        Me.nudStossl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStossl.Location = New System.Drawing.Point(109, 54)
        Me.nudStossl.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudStossl.Name = "nudStossl"
        Me.nudStossl.Size = New System.Drawing.Size(58, 20)
        Me.nudStossl.TabIndex = 118
        Me.nudStossl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStossl
        '
        Me.lblStossl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStossl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStossl.Location = New System.Drawing.Point(8, 53)
        Me.lblStossl.Name = "lblStossl"
        Me.lblStossl.Size = New System.Drawing.Size(102, 21)
        Me.lblStossl.TabIndex = 117
        Me.lblStossl.Text = "Stoß Länge [m] :"
        Me.lblStossl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudVorliefentfIS
        '
        Me.nudVorliefentfIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudVorliefentfIS.Location = New System.Drawing.Point(109, 35)
        Me.nudVorliefentfIS.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudVorliefentfIS.Name = "nudVorliefentfIS"
        Me.nudVorliefentfIS.Size = New System.Drawing.Size(58, 20)
        Me.nudVorliefentfIS.TabIndex = 116
        Me.nudVorliefentfIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudVorliefentfIL
        '
        Me.nudVorliefentfIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudVorliefentfIL.Location = New System.Drawing.Point(109, 16)
        Me.nudVorliefentfIL.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudVorliefentfIL.Name = "nudVorliefentfIL"
        Me.nudVorliefentfIL.Size = New System.Drawing.Size(58, 20)
        Me.nudVorliefentfIL.TabIndex = 115
        Me.nudVorliefentfIL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grpHand
        '
        Me.grpHand.Controls.Add(Me.ucbHeKlasse)
        Me.grpHand.Controls.Add(Me.nudnach)
        Me.grpHand.Controls.Add(Me.lblnach)
        Me.grpHand.Controls.Add(Me.nudaSaft)
        Me.grpHand.Controls.Add(Me.lblaSaft)
        Me.grpHand.Controls.Add(Me.nudImSaft)
        Me.grpHand.Controls.Add(Me.lblImSaft)
        Me.grpHand.Controls.Add(Me.lblabKlasse)
        Me.grpHand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpHand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHand.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpHand.Location = New System.Drawing.Point(0, 106)
        Me.grpHand.Margin = New System.Windows.Forms.Padding(0)
        Me.grpHand.Name = "grpHand"
        Me.grpHand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpHand.Size = New System.Drawing.Size(173, 96)
        Me.grpHand.TabIndex = 123
        Me.grpHand.TabStop = False
        '
        'ucbHeKlasse
        '
        Appearance123.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbHeKlasse.Appearance = Appearance123
        Me.ucbHeKlasse.CheckedListSettings.CheckStateMember = ""
        Appearance124.BackColor = System.Drawing.SystemColors.Window
        Appearance124.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbHeKlasse.DisplayLayout.Appearance = Appearance124
        UltraGridColumn34.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn34.Header.VisiblePosition = 0
        UltraGridColumn34.Width = 59
        UltraGridColumn35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn35.Header.VisiblePosition = 1
        UltraGridColumn36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn36.Header.VisiblePosition = 2
        UltraGridColumn36.Width = 95
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn37.Header.VisiblePosition = 3
        UltraGridColumn37.Width = 91
        UltraGridBand18.Columns.AddRange(New Object() {UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37})
        Me.ucbHeKlasse.DisplayLayout.BandsSerializer.Add(UltraGridBand18)
        Me.ucbHeKlasse.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbHeKlasse.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance125.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance125.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance125.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHeKlasse.DisplayLayout.GroupByBox.Appearance = Appearance125
        Appearance126.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHeKlasse.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance126
        Me.ucbHeKlasse.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance127.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance127.BackColor2 = System.Drawing.SystemColors.Control
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance127.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHeKlasse.DisplayLayout.GroupByBox.PromptAppearance = Appearance127
        Me.ucbHeKlasse.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbHeKlasse.DisplayLayout.MaxRowScrollRegions = 1
        Appearance128.BackColor = System.Drawing.SystemColors.Window
        Appearance128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbHeKlasse.DisplayLayout.Override.ActiveCellAppearance = Appearance128
        Appearance129.BackColor = System.Drawing.SystemColors.Highlight
        Appearance129.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbHeKlasse.DisplayLayout.Override.ActiveRowAppearance = Appearance129
        Me.ucbHeKlasse.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbHeKlasse.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Me.ucbHeKlasse.DisplayLayout.Override.CardAreaAppearance = Appearance130
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Appearance131.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbHeKlasse.DisplayLayout.Override.CellAppearance = Appearance131
        Me.ucbHeKlasse.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbHeKlasse.DisplayLayout.Override.CellPadding = 0
        Appearance132.BackColor = System.Drawing.SystemColors.Control
        Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance132.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance132.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHeKlasse.DisplayLayout.Override.GroupByRowAppearance = Appearance132
        Appearance133.TextHAlignAsString = "Left"
        Me.ucbHeKlasse.DisplayLayout.Override.HeaderAppearance = Appearance133
        Me.ucbHeKlasse.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbHeKlasse.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance134.BackColor = System.Drawing.SystemColors.Window
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.ucbHeKlasse.DisplayLayout.Override.RowAppearance = Appearance134
        Me.ucbHeKlasse.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance135.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbHeKlasse.DisplayLayout.Override.TemplateAddRowAppearance = Appearance135
        Me.ucbHeKlasse.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbHeKlasse.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbHeKlasse.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbHeKlasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbHeKlasse.Location = New System.Drawing.Point(74, 8)
        Me.ucbHeKlasse.Name = "ucbHeKlasse"
        Me.ucbHeKlasse.Size = New System.Drawing.Size(93, 23)
        Me.ucbHeKlasse.SyncWithCurrencyManager = True
        Me.ucbHeKlasse.TabIndex = 105
        '
        'nudnach
        '
        Me.nudnach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudnach.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudnach.Location = New System.Drawing.Point(125, 71)
        Me.nudnach.Name = "nudnach"
        Me.nudnach.Size = New System.Drawing.Size(42, 20)
        Me.nudnach.TabIndex = 118
        Me.nudnach.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblnach
        '
        Me.lblnach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblnach.Location = New System.Drawing.Point(8, 69)
        Me.lblnach.Name = "lblnach"
        Me.lblnach.Size = New System.Drawing.Size(128, 21)
        Me.lblnach.TabIndex = 119
        Me.lblnach.Text = "Anteil nachträglich [%] :"
        Me.lblnach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudaSaft
        '
        Me.nudaSaft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudaSaft.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudaSaft.Location = New System.Drawing.Point(125, 51)
        Me.nudaSaft.Name = "nudaSaft"
    End Sub
End Class
