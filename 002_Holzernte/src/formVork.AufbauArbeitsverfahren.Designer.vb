Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart22()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ESTStuecksatze", -1)
        Dim UltraGridColumn310 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn311 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTeilarbeit")
        Dim UltraGridColumn312 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KostenartID", -1, "uddArtaEST")
        Dim UltraGridColumn313 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitID", -1, "uddEinheitStueck")
        Dim UltraGridColumn314 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AnzahlEinheit")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn315 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LohnKosten")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn316 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sachkosten")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn317 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zuschlag_pz")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn318 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt")
        Dim UltraGridColumn319 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt_pz", -1, "uddMwSt")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn320 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dauer_h")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn321 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rotte")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn322 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LNK_pz")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1TarifStueckWertInfo", -1)
        Dim UltraGridColumn323 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTarifNr")
        Dim UltraGridColumn324 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorteID", -1, "uddHKSSorte")
        Dim UltraGridColumn325 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSKlasseID", -1, "uddHKSKlasse")
        Dim UltraGridColumn326 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LohnKosten")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn327 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sachkosten")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn328 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID", -1, "uddHerkunft")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M6ZuschlagBaumWV", -1)
        Dim UltraGridColumn329 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn330 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTeilarbeit")
        Dim UltraGridColumn331 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa", -1, "uddBaAll")
        Dim UltraGridColumn332 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kurzholz")
        Dim UltraGridColumn333 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vermessen")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tbpgvorArbeit.Controls.Add(Me.uddMasch)
        Me.tbpgvorArbeit.Controls.Add(Me.grpSelArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.uddLohnStd)
        Me.tbpgvorArbeit.Controls.Add(Me.grpEST)
        Me.tbpgvorArbeit.Controls.Add(Me.uddKlasseEST)
        Me.tbpgvorArbeit.Controls.Add(Me.grpStckLohn)
        Me.tbpgvorArbeit.Controls.Add(Me.uddBaAll)
        Me.tbpgvorArbeit.Controls.Add(Me.grpRotte)
        Me.tbpgvorArbeit.Controls.Add(Me.uddEinheitZeit)
        Me.tbpgvorArbeit.Controls.Add(Me.grpUnternehmer)
        Me.tbpgvorArbeit.Controls.Add(Me.uddEinsatzart)
        Me.tbpgvorArbeit.Controls.Add(Me.uddEinheitStueck)
        Me.tbpgvorArbeit.Controls.Add(Me.uddMwSt)
        Me.tbpgvorArbeit.Controls.Add(Me.uddHerkunft)
        Me.tbpgvorArbeit.Controls.Add(Me.uddBegrenzungsart)
        Me.tbpgvorArbeit.Controls.Add(Me.uddEinheitBezug)
        Me.tbpgvorArbeit.Controls.Add(Me.uddTarifSeillinie)
        Me.tbpgvorArbeit.Controls.Add(Me.grpArbVerf)
        Me.tbpgvorArbeit.Controls.Add(Me.uddTeilarbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.grpUmfang)
        Me.tbpgvorArbeit.Controls.Add(Me.grpZeitlohn)
        Me.tbpgvorArbeit.Controls.Add(Me.btnPrinttbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnDeltbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnExceltbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnNewtbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnSavetbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnBertbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnVolInfotbpgArbeit)
        Me.tbpgvorArbeit.Controls.Add(Me.btnBericht)
        Me.tbpgvorArbeit.Location = New System.Drawing.Point(4, 22)
        Me.tbpgvorArbeit.Name = "tbpgvorArbeit"
        Me.tbpgvorArbeit.Size = New System.Drawing.Size(985, 554)
        Me.tbpgvorArbeit.TabIndex = 9
        Me.tbpgvorArbeit.Text = "Arbeitsverfahren"
        Me.tbpgvorArbeit.UseVisualStyleBackColor = True
        '
        'grpEinArv
        '
        Me.grpEinArv.BackColor = System.Drawing.Color.PeachPuff
        Me.grpEinArv.Controls.Add(Me.btnArvEsc)
        Me.grpEinArv.Controls.Add(Me.dtpArv)
        Me.grpEinArv.Controls.Add(Me.btnSaveArv)
        Me.grpEinArv.Controls.Add(Me.txtArvBem)
        Me.grpEinArv.Controls.Add(Me.lblArvBem)
        Me.grpEinArv.Controls.Add(Me.txtArvName)
        Me.grpEinArv.Controls.Add(Me.lblArvName)
        Me.grpEinArv.Controls.Add(Me.lblArvDat)
        Me.grpEinArv.Controls.Add(Me.lblEArfNr)
        Me.grpEinArv.Controls.Add(Me.lblVerfNr)
        Me.grpEinArv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpEinArv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEinArv.ForeColor = System.Drawing.Color.Brown
        Me.grpEinArv.Location = New System.Drawing.Point(3, 420)
        Me.grpEinArv.Name = "grpEinArv"
        Me.grpEinArv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpEinArv.Size = New System.Drawing.Size(365, 133)
        Me.grpEinArv.TabIndex = 209
        Me.grpEinArv.TabStop = False
        Me.grpEinArv.Text = "Bezeichnung des Arbeits-Verfahrens"
        Me.grpEinArv.Visible = False
        '
        'btnArvEsc
        '
        Me.btnArvEsc.AccessibleDescription = ""
        Me.btnArvEsc.AccessibleName = ""
        Me.btnArvEsc.BackColor = System.Drawing.Color.Transparent
        Me.btnArvEsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArvEsc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnArvEsc.Image = CType(resources.GetObject("btnArvEsc.Image"), System.Drawing.Image)
        Me.btnArvEsc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArvEsc.Location = New System.Drawing.Point(264, 101)
        Me.btnArvEsc.Name = "btnArvEsc"
        Me.btnArvEsc.Size = New System.Drawing.Size(88, 26)
        Me.btnArvEsc.TabIndex = 181
        Me.btnArvEsc.Tag = ""
        Me.btnArvEsc.Text = "  &abbrechen"
        Me.btnArvEsc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArvEsc.UseVisualStyleBackColor = False
        '
        'dtpArv
        '
        Me.dtpArv.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpArv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpArv.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpArv.Location = New System.Drawing.Point(236, 22)
        Me.dtpArv.Name = "dtpArv"
        Me.dtpArv.Size = New System.Drawing.Size(116, 20)
        Me.dtpArv.TabIndex = 180
        '
        'btnSaveArv
        '
        Me.btnSaveArv.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveArv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveArv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveArv.Image = CType(resources.GetObject("btnSaveArv.Image"), System.Drawing.Image)
        Me.btnSaveArv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveArv.Location = New System.Drawing.Point(17, 103)
        Me.btnSaveArv.Name = "btnSaveArv"
        Me.btnSaveArv.Size = New System.Drawing.Size(163, 24)
        Me.btnSaveArv.TabIndex = 179
        Me.btnSaveArv.Text = "&speichern Arbeits-Verfahren"
        Me.btnSaveArv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveArv.UseVisualStyleBackColor = False
        '
        'txtArvBem
        '
        Me.txtArvBem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArvBem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtArvBem.Location = New System.Drawing.Point(106, 75)
        Me.txtArvBem.Name = "txtArvBem"
        Me.txtArvBem.Size = New System.Drawing.Size(246, 20)
        Me.txtArvBem.TabIndex = 103
        '
        'lblArvBem
        '
        Me.lblArvBem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArvBem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArvBem.Location = New System.Drawing.Point(14, 74)
        Me.lblArvBem.Name = "lblArvBem"
        Me.lblArvBem.Size = New System.Drawing.Size(89, 21)
        Me.lblArvBem.TabIndex = 102
        Me.lblArvBem.Text = "Bemerkung:"
        Me.lblArvBem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtArvName
        '
        Me.txtArvName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArvName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtArvName.Location = New System.Drawing.Point(106, 49)
        Me.txtArvName.Name = "txtArvName"
        Me.txtArvName.Size = New System.Drawing.Size(246, 20)
        Me.txtArvName.TabIndex = 101
        '
        'lblArvName
        '
        Me.lblArvName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArvName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArvName.Location = New System.Drawing.Point(14, 48)
        Me.lblArvName.Name = "lblArvName"
        Me.lblArvName.Size = New System.Drawing.Size(89, 21)
        Me.lblArvName.TabIndex = 98
        Me.lblArvName.Text = "Verfahren Name:"
        Me.lblArvName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArvDat
        '
        Me.lblArvDat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArvDat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArvDat.Location = New System.Drawing.Point(183, 21)
        Me.lblArvDat.Name = "lblArvDat"
        Me.lblArvDat.Size = New System.Drawing.Size(50, 21)
        Me.lblArvDat.TabIndex = 96
        Me.lblArvDat.Text = "Datum :"
        Me.lblArvDat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEArfNr
        '
        Me.lblEArfNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEArfNr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEArfNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEArfNr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEArfNr.Location = New System.Drawing.Point(106, 22)
        Me.lblEArfNr.Name = "lblEArfNr"
        Me.lblEArfNr.Size = New System.Drawing.Size(48, 20)
        Me.lblEArfNr.TabIndex = 95
        Me.lblEArfNr.Text = "1"
        Me.lblEArfNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVerfNr
        '
        Me.lblVerfNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerfNr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerfNr.Location = New System.Drawing.Point(14, 22)
        Me.lblVerfNr.Name = "lblVerfNr"
        Me.lblVerfNr.Size = New System.Drawing.Size(80, 21)
        Me.lblVerfNr.TabIndex = 42
        Me.lblVerfNr.Text = "Verfahren Nr.:"
        Me.lblVerfNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpStSaEST
        '
        Me.grpStSaEST.Controls.Add(Me.ugraEST)
        Me.grpStSaEST.Controls.Add(Me.btnCloseaEST)
        Me.grpStSaEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStSaEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpStSaEST.Location = New System.Drawing.Point(1658, 256)
        Me.grpStSaEST.Name = "grpStSaEST"
        Me.grpStSaEST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpStSaEST.Size = New System.Drawing.Size(640, 284)
        Me.grpStSaEST.TabIndex = 197
        Me.grpStSaEST.TabStop = False
        Me.grpStSaEST.Text = "Stücksätze außerhalb EST"
        Me.grpStSaEST.Visible = False
        '
        'ugraEST
        '
        Me.ugraEST.Cursor = System.Windows.Forms.Cursors.SizeWE
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        Appearance19.BorderColor = System.Drawing.Color.LightGray
        Appearance19.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugraEST.DisplayLayout.Appearance = Appearance19
        UltraGridColumn310.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn310.Header.VisiblePosition = 0
        UltraGridColumn310.Hidden = True
        UltraGridColumn310.PadChar = Global.Microsoft.VisualBasic.ChrW(48)
        UltraGridColumn310.Width = 42
        UltraGridColumn311.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn311.Header.VisiblePosition = 1
        UltraGridColumn311.Hidden = True
        UltraGridColumn312.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn312.Header.VisiblePosition = 2
        UltraGridColumn312.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn312.Width = 198
        UltraGridColumn313.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn313.Header.VisiblePosition = 3
        UltraGridColumn313.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn313.Width = 75
        UltraGridColumn314.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance20.TextHAlignAsString = "Right"
        UltraGridColumn314.CellAppearance = Appearance20
        UltraGridColumn314.Header.VisiblePosition = 4
        UltraGridColumn314.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn314.MaskInput = "n,nnn.nn"
        UltraGridColumn314.NullText = "0"
        UltraGridColumn314.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn314.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
        UltraGridColumn314.Width = 76
        UltraGridColumn315.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance21.TextHAlignAsString = "Right"
        UltraGridColumn315.CellAppearance = Appearance21
        UltraGridColumn315.Header.VisiblePosition = 5
        UltraGridColumn315.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn315.MaskInput = "n,nnn.nn"
        UltraGridColumn315.NullText = "0"
        UltraGridColumn315.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn315.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn315.Width = 73
        UltraGridColumn316.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance22.TextHAlignAsString = "Right"
        UltraGridColumn316.CellAppearance = Appearance22
        UltraGridColumn316.Header.VisiblePosition = 6
        UltraGridColumn316.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn316.MaskInput = "n,nnn.nn"
        UltraGridColumn316.NullText = "0"
        UltraGridColumn316.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn316.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn316.Width = 71
        UltraGridColumn317.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance23.TextHAlignAsString = "Right"
        UltraGridColumn317.CellAppearance = Appearance23
        UltraGridColumn317.Header.VisiblePosition = 7
        UltraGridColumn317.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn317.MaskInput = "nnn.nn"
        UltraGridColumn317.NullText = "0"
        UltraGridColumn317.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn317.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
        UltraGridColumn317.Width = 76
        UltraGridColumn318.Header.VisiblePosition = 8
        UltraGridColumn318.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn318.Width = 45
        UltraGridColumn319.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance24.TextHAlignAsString = "Right"
        UltraGridColumn319.CellAppearance = Appearance24
        UltraGridColumn319.Header.VisiblePosition = 9
        UltraGridColumn319.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn319.MaskInput = "nnn.nn"
        UltraGridColumn319.NullText = "0"
        UltraGridColumn319.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn319.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
        UltraGridColumn319.Width = 62
        UltraGridColumn320.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance25.TextHAlignAsString = "Right"
        UltraGridColumn320.CellAppearance = Appearance25
        UltraGridColumn320.Header.VisiblePosition = 10
        UltraGridColumn320.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn320.MaskInput = "nnn.nn"
        UltraGridColumn320.NullText = "0"
        UltraGridColumn320.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn320.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegative
        UltraGridColumn320.Width = 54
        UltraGridColumn321.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance26.TextHAlignAsString = "Right"
        UltraGridColumn321.CellAppearance = Appearance26
        UltraGridColumn321.Header.VisiblePosition = 11
        UltraGridColumn321.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn321.MaskInput = "nnn"
        UltraGridColumn321.NullText = "0"
        UltraGridColumn321.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn321.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegative
        UltraGridColumn321.Width = 53
        UltraGridColumn322.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance27.TextHAlignAsString = "Right"
        UltraGridColumn322.CellAppearance = Appearance27
        UltraGridColumn322.Header.VisiblePosition = 12
        UltraGridColumn322.Hidden = True
        UltraGridColumn322.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn322.MaskInput = "n,nnn.nn"
        UltraGridColumn322.NullText = "0"
        UltraGridColumn322.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn322.Width = 66
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn310, UltraGridColumn311, UltraGridColumn312, UltraGridColumn313, UltraGridColumn314, UltraGridColumn315, UltraGridColumn316, UltraGridColumn317, UltraGridColumn318, UltraGridColumn319, UltraGridColumn320, UltraGridColumn321, UltraGridColumn322})
        Me.ugraEST.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugraEST.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.ForeColorDisabled = System.Drawing.Color.White
        Me.ugraEST.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.BorderColor = System.Drawing.Color.Gray
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugraEST.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.ugraEST.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom
        Me.ugraEST.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugraEST.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance30.BackColor = System.Drawing.SystemColors.Info
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.ugraEST.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.ugraEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugraEST.Location = New System.Drawing.Point(6, 17)
        Me.ugraEST.Name = "ugraEST"
        Me.ugraEST.Size = New System.Drawing.Size(628, 229)
        Me.ugraEST.TabIndex = 197
        Me.ugraEST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCloseaEST
        '
        Me.btnCloseaEST.AccessibleDescription = ""
        Me.btnCloseaEST.AccessibleName = ""
        Me.btnCloseaEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseaEST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCloseaEST.Image = CType(resources.GetObject("btnCloseaEST.Image"), System.Drawing.Image)
        Me.btnCloseaEST.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseaEST.Location = New System.Drawing.Point(286, 254)
        Me.btnCloseaEST.Name = "btnCloseaEST"
        Me.btnCloseaEST.Size = New System.Drawing.Size(88, 24)
        Me.btnCloseaEST.TabIndex = 196
        Me.btnCloseaEST.Tag = ""
        Me.btnCloseaEST.Text = "  &schließen"
        Me.btnCloseaEST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpTarifInfo
        '
        Me.grpTarifInfo.Controls.Add(Me.ugrStTarifInfo)
        Me.grpTarifInfo.Controls.Add(Me.btnCloseTarifInfo)
        Me.grpTarifInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTarifInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpTarifInfo.Location = New System.Drawing.Point(1350, 524)
        Me.grpTarifInfo.Name = "grpTarifInfo"
        Me.grpTarifInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpTarifInfo.Size = New System.Drawing.Size(434, 208)
        Me.grpTarifInfo.TabIndex = 206
        Me.grpTarifInfo.TabStop = False
        Me.grpTarifInfo.Text = "Information: Stücklohntarif (nach Sorte/Klasse)"
        Me.grpTarifInfo.Visible = False
        '
        'ugrStTarifInfo
        '
        Me.ugrStTarifInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BorderColor = System.Drawing.Color.LightGray
        Appearance31.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrStTarifInfo.DisplayLayout.Appearance = Appearance31
        UltraGridColumn323.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn323.Header.VisiblePosition = 0
        UltraGridColumn323.Hidden = True
        UltraGridColumn324.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn324.Header.Caption = "HKSSorte"
        UltraGridColumn324.Header.VisiblePosition = 1
        UltraGridColumn324.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn324.Width = 57
        UltraGridColumn325.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn325.Header.Caption = "HKSKlasse"
        UltraGridColumn325.Header.VisiblePosition = 2
        UltraGridColumn325.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn325.Width = 69
        UltraGridColumn326.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn326.CellAppearance = Appearance32
        UltraGridColumn326.Header.VisiblePosition = 3
        UltraGridColumn326.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Currency
        UltraGridColumn326.Width = 74
        UltraGridColumn327.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance33.TextHAlignAsString = "Right"
        UltraGridColumn327.CellAppearance = Appearance33
        UltraGridColumn327.Header.VisiblePosition = 4
        UltraGridColumn327.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Currency
        UltraGridColumn327.Width = 67
        UltraGridColumn328.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn328.Header.Caption = "Forstamt"
        UltraGridColumn328.Header.VisiblePosition = 5
        UltraGridColumn328.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn323, UltraGridColumn324, UltraGridColumn325, UltraGridColumn326, UltraGridColumn327, UltraGridColumn328})
        Me.ugrStTarifInfo.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugrStTarifInfo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrStTarifInfo.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance35.BorderColor = System.Drawing.Color.Gray
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance35.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrStTarifInfo.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.ugrStTarifInfo.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrStTarifInfo.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrStTarifInfo.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.Info
        Appearance36.ForeColor = System.Drawing.Color.Black
        Me.ugrStTarifInfo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.ugrStTarifInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrStTarifInfo.Location = New System.Drawing.Point(6, 19)
        Me.ugrStTarifInfo.Name = "ugrStTarifInfo"
        Me.ugrStTarifInfo.Size = New System.Drawing.Size(422, 153)
        Me.ugrStTarifInfo.TabIndex = 196
        Me.ugrStTarifInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCloseTarifInfo
        '
        Me.btnCloseTarifInfo.AccessibleDescription = ""
        Me.btnCloseTarifInfo.AccessibleName = ""
        Me.btnCloseTarifInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseTarifInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCloseTarifInfo.Image = CType(resources.GetObject("btnCloseTarifInfo.Image"), System.Drawing.Image)
        Me.btnCloseTarifInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseTarifInfo.Location = New System.Drawing.Point(165, 178)
        Me.btnCloseTarifInfo.Name = "btnCloseTarifInfo"
        Me.btnCloseTarifInfo.Size = New System.Drawing.Size(88, 24)
        Me.btnCloseTarifInfo.TabIndex = 195
        Me.btnCloseTarifInfo.Tag = ""
        Me.btnCloseTarifInfo.Text = "  &schließen"
        Me.btnCloseTarifInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpZuBAufarb
        '
        Me.grpZuBAufarb.Controls.Add(Me.ugrZuAufarb)
        Me.grpZuBAufarb.Controls.Add(Me.btncloseZuAufarb)
        Me.grpZuBAufarb.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpZuBAufarb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpZuBAufarb.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpZuBAufarb.Location = New System.Drawing.Point(1686, 189)
        Me.grpZuBAufarb.Name = "grpZuBAufarb"
        Me.grpZuBAufarb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpZuBAufarb.Size = New System.Drawing.Size(358, 172)
        Me.grpZuBAufarb.TabIndex = 196
        Me.grpZuBAufarb.TabStop = False
        Me.grpZuBAufarb.Text = "Zuschläge B Aufarbeitungs- / Vermessungszuschlag"
        Me.grpZuBAufarb.Visible = False
        '
        'ugrZuAufarb
        '
        Me.ugrZuAufarb.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BorderColor = System.Drawing.Color.LightGray
        Appearance37.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrZuAufarb.DisplayLayout.Appearance = Appearance37
        UltraGridColumn329.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn329.Header.VisiblePosition = 0
        UltraGridColumn329.Hidden = True
        UltraGridColumn329.PadChar = Global.Microsoft.VisualBasic.ChrW(48)
        UltraGridColumn329.Width = 42
        UltraGridColumn330.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn330.Header.VisiblePosition = 1
        UltraGridColumn330.Hidden = True
        UltraGridColumn331.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn331.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn331.Header.VisiblePosition = 2
        UltraGridColumn331.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn331.Width = 138
        UltraGridColumn332.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn332.Header.VisiblePosition = 3
        UltraGridColumn332.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn332.Width = 72
        UltraGridColumn333.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn333.Header.VisiblePosition = 4
        UltraGridColumn333.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn333.Width = 69
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn329, UltraGridColumn330, UltraGridColumn331, UltraGridColumn332, UltraGridColumn333})
        Me.ugrZuAufarb.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ugrZuAufarb.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrZuAufarb.DisplayLayout.Override.ActiveCellAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance39.BorderColor = System.Drawing.Color.Gray
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance39.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrZuAufarb.DisplayLayout.Override.ActiveRowAppearance = Appearance39
        Me.ugrZuAufarb.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrZuAufarb.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrZuAufarb.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance40.BackColor = System.Drawing.SystemColors.Info
        Appearance40.ForeColor = System.Drawing.Color.Black
        Me.ugrZuAufarb.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.ugrZuAufarb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrZuAufarb.Location = New System.Drawing.Point(6, 20)
        Me.ugrZuAufarb.Name = "ugrZuAufarb"
        Me.ugrZuAufarb.Size = New System.Drawing.Size(345, 122)
        Me.ugrZuAufarb.TabIndex = 194
        Me.ugrZuAufarb.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btncloseZuAufarb
        '
        Me.btncloseZuAufarb.AccessibleDescription = ""
        Me.btncloseZuAufarb.AccessibleName = ""
        Me.btncloseZuAufarb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncloseZuAufarb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btncloseZuAufarb.Image = CType(resources.GetObject("btncloseZuAufarb.Image"), System.Drawing.Image)
        Me.btncloseZuAufarb.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncloseZuAufarb.Location = New System.Drawing.Point(139, 145)
        Me.btncloseZuAufarb.Name = "btncloseZuAufarb"
        Me.btncloseZuAufarb.Size = New System.Drawing.Size(88, 24)
        Me.btncloseZuAufarb.TabIndex = 195
        Me.btncloseZuAufarb.Tag = ""
        Me.btncloseZuAufarb.Text = "  &schließen"
        Me.btncloseZuAufarb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTAsmall
        '
        Me.btnTAsmall.AccessibleDescription = ""
        Me.btnTAsmall.AccessibleName = ""
        Me.btnTAsmall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTAsmall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTAsmall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTAsmall.Location = New System.Drawing.Point(801, 0)
        Me.btnTAsmall.Name = "btnTAsmall"
        Me.btnTAsmall.Size = New System.Drawing.Size(188, 22)
        Me.btnTAsmall.TabIndex = 202
        Me.btnTAsmall.Tag = ""
        Me.btnTAsmall.Text = "Teilarbeit Anzeige verkleinern"
        Me.btnTAsmall.Visible = False
        '
        'btnTAlarge
        '
        Me.btnTAlarge.AccessibleDescription = ""
        Me.btnTAlarge.AccessibleName = ""
        Me.btnTAlarge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTAlarge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTAlarge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTAlarge.Location = New System.Drawing.Point(801, 0)
        Me.btnTAlarge.Name = "btnTAlarge"
        Me.btnTAlarge.Size = New System.Drawing.Size(188, 22)
        Me.btnTAlarge.TabIndex = 201
        Me.btnTAlarge.Tag = ""
        Me.btnTAlarge.Text = "Teilarbeit Anzeige vergrößern"
        '
        'ugrTA
        '
        Me.ugrTA.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTA.DisplayLayout.Appearance = Appearance41
    End Sub

End Class
