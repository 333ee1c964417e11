Partial Class formstamm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formstamm))
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Vor5Holzpreise", -1)
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPreis")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart", -1, "uddBa")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSSorte", -1, "uddHKSSorte")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete", -1, "uddprGut")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitMengeID", -1, "uddM4EHMeng")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FlagDPreis")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DPreis")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Skonto_pz")
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt_pz")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitErloesID", -1, "uddM5EHErl", 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSortiment")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRID")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WZUsed")
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("INAKT")
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HerkunftID")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WZPreisKZ")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sortiment")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaeufer")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PreisKL")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PreisZuAb")
        Dim RowLayout6 As Infragistics.Win.UltraWinGrid.RowLayout = New Infragistics.Win.UltraWinGrid.RowLayout("layoutVor5Holzpreise_Band_0")
        Dim RowLayoutColumnInfo51 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "IDPreis", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo52 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "Baumart", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo53 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "HKSSorte", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo54 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "IDGuete", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo55 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "EinheitMengeID", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo56 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "FlagDPreis", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo57 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "DPreis", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo58 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "Skonto_pz", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo59 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "MwSt_pz", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo60 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "EinheitErloesID", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo61 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "Datum", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo62 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "IDSortiment", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo63 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "ADRID", -1, Infragistics.Win.DefaultableBoolean.[True])
        Dim RowLayoutColumnInfo64 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "WZUsed", -1, Infragistics.Win.DefaultableBoolean.[True])
        Dim RowLayoutColumnInfo65 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "INAKT", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo66 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "Bemerkung", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo67 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "HerkunftID", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo68 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "WZPreisKZ", -1, Infragistics.Win.DefaultableBoolean.[True])
        Dim RowLayoutColumnInfo69 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "Sortiment", -1, Infragistics.Win.DefaultableBoolean.[False])
        Dim RowLayoutColumnInfo70 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "Kaeufer", -1, Infragistics.Win.DefaultableBoolean.[True])
        Dim RowLayoutColumnInfo71 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "PreisKL", -1, Infragistics.Win.DefaultableBoolean.[True])
        Dim RowLayoutColumnInfo72 As Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo = New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo(Infragistics.Win.UltraWinGrid.RowLayoutColumnInfoContext.Column, "PreisZuAb", -1, Infragistics.Win.DefaultableBoolean.[True])
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PreisKL", 0)
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPreis")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSKlasse", -1, "uddHKSKLasse")
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Preis")
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PreisZuAb", 0)
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPreis")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abschlagstyp", -1, "uddEHZuAb")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abschlag")
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1GueteklassenPr", -1)
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand16 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM4EinheitMenge", -1)
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand17 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM5EinheitErloes", -1)
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHErloes")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EHErlöse")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand18 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1KlasseHKS", -1)
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSKL")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HKSKlName")
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DmmRinde")
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VonDm_cm")
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BisDm_cm")
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand19 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1ZuAbschlagEH", -1)
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDZuAb")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abschlagstyp")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EHAbschlag")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDEHAbschlag")
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tbpgbaspreis.Controls.Add(Me.uddBa)
        Me.tbpgbaspreis.Controls.Add(Me.btnExceltbpgbaspreis)
        Me.tbpgbaspreis.Controls.Add(Me.btnPrinttbpgbaspreis)
        Me.tbpgbaspreis.Controls.Add(Me.uddprGut)
        Me.tbpgbaspreis.Controls.Add(Me.uddM4EHMeng)
        Me.tbpgbaspreis.Controls.Add(Me.uddM5EHErl)
        Me.tbpgbaspreis.Controls.Add(Me.uddHKSKLasse)
        Me.tbpgbaspreis.Controls.Add(Me.uddEHZuAb)
        Me.tbpgbaspreis.Location = New System.Drawing.Point(4, 22)
        Me.tbpgbaspreis.Name = "tbpgbaspreis"
        Me.tbpgbaspreis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbpgbaspreis.Size = New System.Drawing.Size(1276, 628)
        Me.tbpgbaspreis.TabIndex = 4
        Me.tbpgbaspreis.Text = "Holzpreise"
        Me.tbpgbaspreis.UseVisualStyleBackColor = True
        '
        'ugrPreise
        '
        Me.ugrPreise.Cursor = System.Windows.Forms.Cursors.SizeWE
        Appearance85.BackColor = System.Drawing.SystemColors.Control
        Me.ugrPreise.DisplayLayout.Appearance = Appearance85
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn41.Header.VisiblePosition = 0
        UltraGridColumn41.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn41.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn41.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(56, 0)
        UltraGridColumn41.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn41.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn41.Width = 70
        UltraGridColumn42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn42.Header.VisiblePosition = 2
        UltraGridColumn42.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn42.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn42.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn42.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn42.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn42.Width = 100
        UltraGridColumn43.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance133.TextHAlignAsString = "Center"
        UltraGridColumn43.CellAppearance = Appearance133
        UltraGridColumn43.Header.VisiblePosition = 3
        UltraGridColumn43.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn43.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn43.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(61, 0)
        UltraGridColumn43.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn43.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn43.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        UltraGridColumn44.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn44.Header.Caption = "Guete"
        UltraGridColumn44.Header.VisiblePosition = 4
        UltraGridColumn44.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn44.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn44.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(57, 0)
        UltraGridColumn44.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn44.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn44.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn45.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance134.TextHAlignAsString = "Right"
        UltraGridColumn45.CellAppearance = Appearance134
        UltraGridColumn45.Header.Caption = "EinheitMenge"
        UltraGridColumn45.Header.VisiblePosition = 5
        UltraGridColumn45.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn45.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn45.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(82, 0)
        UltraGridColumn45.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn45.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn45.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn46.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn46.DefaultCellValue = "False"
        UltraGridColumn46.Header.VisiblePosition = 7
        UltraGridColumn46.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn46.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn46.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn46.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn46.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn47.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance135.TextHAlignAsString = "Right"
        UltraGridColumn47.CellAppearance = Appearance135
        UltraGridColumn47.Header.VisiblePosition = 10
        UltraGridColumn47.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn47.MaskInput = "n,nnn.nn"
        UltraGridColumn47.NullText = "0"
        UltraGridColumn47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn47.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn47.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn47.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(68, 0)
        UltraGridColumn47.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn47.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn47.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
        UltraGridColumn48.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance136.TextHAlignAsString = "Right"
        UltraGridColumn48.CellAppearance = Appearance136
        UltraGridColumn48.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn48.Header.VisiblePosition = 11
        UltraGridColumn48.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn48.MaskInput = "n,nnn.nn"
        UltraGridColumn48.NullText = "0"
        UltraGridColumn48.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn48.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn48.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn48.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn48.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn48.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn48.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
        UltraGridColumn49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance137.TextHAlignAsString = "Right"
        UltraGridColumn49.CellAppearance = Appearance137
        UltraGridColumn49.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn49.Header.VisiblePosition = 12
        UltraGridColumn49.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn49.MaskInput = "n,nnn.nn"
        UltraGridColumn49.NullText = "0"
        UltraGridColumn49.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn49.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn49.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn49.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(59, 0)
        UltraGridColumn49.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn49.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn49.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
        UltraGridColumn50.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn50.Header.Caption = "EinheitErloes"
        UltraGridColumn50.Header.VisiblePosition = 6
        UltraGridColumn50.RowLayoutColumnInfo.OriginX = 18
        UltraGridColumn50.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn50.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(77, 0)
        UltraGridColumn50.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn50.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn50.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn51.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn51.Header.VisiblePosition = 14
        UltraGridColumn51.RowLayoutColumnInfo.OriginX = 20
        UltraGridColumn51.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn51.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraGridColumn51.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn51.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn51.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar
        UltraGridColumn52.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn52.Header.VisiblePosition = 9
        UltraGridColumn52.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn52.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn52.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(68, 0)
        UltraGridColumn52.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn52.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn53.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn53.Header.VisiblePosition = 19
        UltraGridColumn53.Hidden = True
        UltraGridColumn53.RowLayoutColumnInfo.OriginX = 22
        UltraGridColumn53.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn53.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(61, 0)
        UltraGridColumn53.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn53.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn53.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn54.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance138.TextHAlignAsString = "Center"
        UltraGridColumn54.CellAppearance = Appearance138
        UltraGridColumn54.DefaultCellValue = "False"
        UltraGridColumn54.Header.VisiblePosition = 13
        UltraGridColumn54.Hidden = True
        UltraGridColumn54.RowLayoutColumnInfo.OriginX = 28
        UltraGridColumn54.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn54.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn54.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn54.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn55.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance139.TextHAlignAsString = "Center"
        UltraGridColumn55.CellAppearance = Appearance139
        UltraGridColumn55.DefaultCellValue = "False"
        UltraGridColumn55.Header.VisiblePosition = 16
        UltraGridColumn55.RowLayoutColumnInfo.OriginX = 32
        UltraGridColumn55.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn55.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(42, 0)
        UltraGridColumn55.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn55.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn56.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn56.Header.VisiblePosition = 15
        UltraGridColumn56.RowLayoutColumnInfo.OriginX = 30
        UltraGridColumn56.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn56.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn56.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn57.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn57.Header.VisiblePosition = 1
        UltraGridColumn57.RowLayoutColumnInfo.OriginX = 30
        UltraGridColumn57.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn57.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn57.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn58.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn58.Header.VisiblePosition = 17
        UltraGridColumn58.Hidden = True
        UltraGridColumn58.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn58.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn59.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn59.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn59.Header.VisiblePosition = 8
        UltraGridColumn59.RowLayoutColumnInfo.OriginX = 26
        UltraGridColumn59.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn59.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(151, 0)
        UltraGridColumn59.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn59.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn60.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn60.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn60.Header.VisiblePosition = 18
        UltraGridColumn60.Hidden = True
        UltraGridColumn60.RowLayoutColumnInfo.OriginX = 24
        UltraGridColumn60.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn60.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(130, 0)
        UltraGridColumn60.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn60.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn61.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn61.Header.VisiblePosition = 20
        UltraGridColumn62.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn62.Header.VisiblePosition = 21
        UltraGridBand12.Columns.AddRange(New Object() {UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62})
        RowLayoutColumnInfo51.OriginX = 0
        RowLayoutColumnInfo51.OriginY = 0
        RowLayoutColumnInfo51.PreferredCellSize = New System.Drawing.Size(56, 0)
        RowLayoutColumnInfo51.SpanX = 1
        RowLayoutColumnInfo51.SpanY = 1
        RowLayoutColumnInfo52.OriginX = 2
        RowLayoutColumnInfo52.OriginY = 0
        RowLayoutColumnInfo52.SpanX = 1
        RowLayoutColumnInfo52.SpanY = 1
        RowLayoutColumnInfo53.OriginX = 4
        RowLayoutColumnInfo53.OriginY = 0
        RowLayoutColumnInfo53.PreferredCellSize = New System.Drawing.Size(61, 0)
        RowLayoutColumnInfo53.SpanX = 1
        RowLayoutColumnInfo53.SpanY = 1
        RowLayoutColumnInfo54.OriginX = 6
        RowLayoutColumnInfo54.OriginY = 0
        RowLayoutColumnInfo54.PreferredCellSize = New System.Drawing.Size(57, 0)
        RowLayoutColumnInfo54.SpanX = 1
        RowLayoutColumnInfo54.SpanY = 1
        RowLayoutColumnInfo55.OriginX = 8
        RowLayoutColumnInfo55.OriginY = 0
        RowLayoutColumnInfo55.PreferredCellSize = New System.Drawing.Size(82, 0)
        RowLayoutColumnInfo55.SpanX = 1
        RowLayoutColumnInfo55.SpanY = 1
        RowLayoutColumnInfo56.OriginX = 10
        RowLayoutColumnInfo56.OriginY = 0
        RowLayoutColumnInfo56.PreferredCellSize = New System.Drawing.Size(63, 0)
        RowLayoutColumnInfo56.SpanX = 1
        RowLayoutColumnInfo56.SpanY = 1
        RowLayoutColumnInfo57.OriginX = 12
        RowLayoutColumnInfo57.OriginY = 0
        RowLayoutColumnInfo57.PreferredCellSize = New System.Drawing.Size(68, 0)
        RowLayoutColumnInfo57.SpanX = 1
        RowLayoutColumnInfo57.SpanY = 1
        RowLayoutColumnInfo58.OriginX = 14
        RowLayoutColumnInfo58.OriginY = 0
        RowLayoutColumnInfo58.PreferredCellSize = New System.Drawing.Size(63, 0)
        RowLayoutColumnInfo58.SpanX = 1
        RowLayoutColumnInfo58.SpanY = 1
        RowLayoutColumnInfo59.OriginX = 16
        RowLayoutColumnInfo59.OriginY = 0
        RowLayoutColumnInfo59.PreferredCellSize = New System.Drawing.Size(59, 0)
        RowLayoutColumnInfo59.SpanX = 1
        RowLayoutColumnInfo59.SpanY = 1
        RowLayoutColumnInfo60.OriginX = 18
        RowLayoutColumnInfo60.OriginY = 0
        RowLayoutColumnInfo60.PreferredCellSize = New System.Drawing.Size(77, 0)
        RowLayoutColumnInfo60.SpanX = 1
        RowLayoutColumnInfo60.SpanY = 1
        RowLayoutColumnInfo61.OriginX = 20
        RowLayoutColumnInfo61.OriginY = 0
        RowLayoutColumnInfo61.PreferredCellSize = New System.Drawing.Size(70, 0)
        RowLayoutColumnInfo61.SpanX = 1
        RowLayoutColumnInfo61.SpanY = 1
        RowLayoutColumnInfo62.OriginX = 12
        RowLayoutColumnInfo62.OriginY = 0
        RowLayoutColumnInfo62.PreferredCellSize = New System.Drawing.Size(68, 0)
        RowLayoutColumnInfo62.SpanX = 1
        RowLayoutColumnInfo62.SpanY = 1
        RowLayoutColumnInfo63.OriginX = 22
        RowLayoutColumnInfo63.OriginY = 0
        RowLayoutColumnInfo63.PreferredCellSize = New System.Drawing.Size(61, 0)
        RowLayoutColumnInfo63.SpanX = 1
        RowLayoutColumnInfo63.SpanY = 1
        RowLayoutColumnInfo64.OriginX = 28
        RowLayoutColumnInfo64.OriginY = 0
        RowLayoutColumnInfo64.PreferredCellSize = New System.Drawing.Size(63, 0)
        RowLayoutColumnInfo64.SpanX = 1
        RowLayoutColumnInfo64.SpanY = 1
        RowLayoutColumnInfo65.OriginX = 32
        RowLayoutColumnInfo65.OriginY = 0
        RowLayoutColumnInfo65.PreferredCellSize = New System.Drawing.Size(42, 0)
        RowLayoutColumnInfo65.SpanX = 1
        RowLayoutColumnInfo65.SpanY = 1
        RowLayoutColumnInfo66.OriginX = 30
        RowLayoutColumnInfo66.OriginY = 0
        RowLayoutColumnInfo66.SpanX = 1
        RowLayoutColumnInfo66.SpanY = 1
        RowLayoutColumnInfo67.OriginX = 30
        RowLayoutColumnInfo67.OriginY = 0
        RowLayoutColumnInfo67.SpanX = 1
        RowLayoutColumnInfo67.SpanY = 1
        RowLayoutColumnInfo68.SpanX = 1
        RowLayoutColumnInfo68.SpanY = 1
        RowLayoutColumnInfo69.OriginX = 26
        RowLayoutColumnInfo69.OriginY = 0
        RowLayoutColumnInfo69.PreferredCellSize = New System.Drawing.Size(151, 0)
        RowLayoutColumnInfo69.SpanX = 1
        RowLayoutColumnInfo69.SpanY = 1
        RowLayoutColumnInfo70.OriginX = 24
        RowLayoutColumnInfo70.OriginY = 0
        RowLayoutColumnInfo70.PreferredCellSize = New System.Drawing.Size(130, 0)
        RowLayoutColumnInfo70.SpanX = 1
        RowLayoutColumnInfo70.SpanY = 1
        RowLayout6.ColumnInfos.AddRange(New Infragistics.Win.UltraWinGrid.RowLayoutColumnInfo() {RowLayoutColumnInfo51, RowLayoutColumnInfo52, RowLayoutColumnInfo53, RowLayoutColumnInfo54, RowLayoutColumnInfo55, RowLayoutColumnInfo56, RowLayoutColumnInfo57, RowLayoutColumnInfo58, RowLayoutColumnInfo59, RowLayoutColumnInfo60, RowLayoutColumnInfo61, RowLayoutColumnInfo62, RowLayoutColumnInfo63, RowLayoutColumnInfo64, RowLayoutColumnInfo65, RowLayoutColumnInfo66, RowLayoutColumnInfo67, RowLayoutColumnInfo68, RowLayoutColumnInfo69, RowLayoutColumnInfo70, RowLayoutColumnInfo71, RowLayoutColumnInfo72})
        RowLayout6.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        UltraGridBand12.RowLayouts.AddRange(New Infragistics.Win.UltraWinGrid.RowLayout() {RowLayout6})
        UltraGridColumn63.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn63.Header.VisiblePosition = 0
        UltraGridColumn63.Hidden = True
        UltraGridColumn64.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance140.TextHAlignAsString = "Center"
        UltraGridColumn64.CellAppearance = Appearance140
        UltraGridColumn64.Header.VisiblePosition = 1
        UltraGridColumn64.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn64.Width = 51
        UltraGridColumn65.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance141.TextHAlignAsString = "Right"
        UltraGridColumn65.CellAppearance = Appearance141
        UltraGridColumn65.Header.VisiblePosition = 2
        UltraGridColumn65.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn65.MaskInput = "n,nnn.nn"
        UltraGridColumn65.NullText = "0"
        UltraGridColumn65.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn65.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
        UltraGridBand13.Columns.AddRange(New Object() {UltraGridColumn63, UltraGridColumn64, UltraGridColumn65})
        UltraGridColumn66.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn66.Header.VisiblePosition = 0
        UltraGridColumn66.Hidden = True
        UltraGridColumn67.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn67.Header.VisiblePosition = 1
        UltraGridColumn67.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn67.Width = 51
        UltraGridColumn68.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance142.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance142.TextHAlignAsString = "Right"
        UltraGridColumn68.CellAppearance = Appearance142
        UltraGridColumn68.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn68.Header.VisiblePosition = 2
        UltraGridColumn68.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn68.MaskInput = "n,nnn.nn"
        UltraGridColumn68.NullText = "0"
        UltraGridColumn68.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridBand14.Columns.AddRange(New Object() {UltraGridColumn66, UltraGridColumn67, UltraGridColumn68})
        Me.ugrPreise.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.ugrPreise.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.ugrPreise.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Appearance143.FontData.BoldAsString = "True"
        Appearance143.TextHAlignAsString = "Left"
        Me.ugrPreise.DisplayLayout.CaptionAppearance = Appearance143
        Appearance144.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrPreise.DisplayLayout.Override.ActiveCellAppearance = Appearance144
        Appearance145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance145.BorderColor = System.Drawing.Color.Gray
        Appearance145.ForeColor = System.Drawing.Color.Blue
        Appearance145.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrPreise.DisplayLayout.Override.ActiveRowAppearance = Appearance145
        Me.ugrPreise.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrPreise.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrPreise.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrPreise.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance146.BackColor = System.Drawing.Color.Transparent
        Me.ugrPreise.DisplayLayout.Override.CardAreaAppearance = Appearance146
        Appearance147.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrPreise.DisplayLayout.Override.CellAppearance = Appearance147
        Appearance148.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrPreise.DisplayLayout.Override.DataErrorRowAppearance = Appearance148
        Appearance149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrPreise.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance149
        Me.ugrPreise.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnDisplay
        Me.ugrPreise.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance150.BorderColor = System.Drawing.Color.Silver
        Me.ugrPreise.DisplayLayout.Override.RowAppearance = Appearance150
        Appearance151.BackColor = System.Drawing.SystemColors.Highlight
        Appearance151.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance151.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrPreise.DisplayLayout.Override.SelectedCellAppearance = Appearance151
        Appearance152.BackColor = System.Drawing.SystemColors.Info
        Appearance152.ForeColor = System.Drawing.Color.Blue
        Me.ugrPreise.DisplayLayout.Override.SelectedRowAppearance = Appearance152
        Me.ugrPreise.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugrPreise.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance153.BackColor = System.Drawing.SystemColors.Info
        Appearance153.ForeColor = System.Drawing.Color.Black
        Me.ugrPreise.DisplayLayout.Override.TemplateAddRowAppearance = Appearance153
        Me.ugrPreise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrPreise.Location = New System.Drawing.Point(8, 3)
        Me.ugrPreise.Name = "ugrPreise"
        Me.ugrPreise.Size = New System.Drawing.Size(963, 582)
        Me.ugrPreise.TabIndex = 124
        Me.ugrPreise.Text = "Vorgabe-Holzpreise:"
        Me.ugrPreise.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        Me.ugrPreise.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'uddBa
        '
        Appearance154.BackColor = System.Drawing.SystemColors.Window
        Appearance154.BorderColor = System.Drawing.Color.Silver
        Me.uddBa.DisplayLayout.Appearance = Appearance154
        Me.uddBa.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddBa.Location = New System.Drawing.Point(160, 131)
        Me.uddBa.Name = "uddBa"
        Me.uddBa.Size = New System.Drawing.Size(224, 152)
        Me.uddBa.TabIndex = 122
        Me.uddBa.Visible = False
        '
        'btnExceltbpgbaspreis
        '
        Me.btnExceltbpgbaspreis.Image = CType(resources.GetObject("btnExceltbpgbaspreis.Image"), System.Drawing.Image)
        Me.btnExceltbpgbaspreis.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgbaspreis.Location = New System.Drawing.Point(796, 591)
        Me.btnExceltbpgbaspreis.Name = "btnExceltbpgbaspreis"
        Me.btnExceltbpgbaspreis.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgbaspreis.TabIndex = 120
        Me.btnExceltbpgbaspreis.Text = "Excel Export"
        Me.btnExceltbpgbaspreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrinttbpgbaspreis
        '
        Me.btnPrinttbpgbaspreis.Image = CType(resources.GetObject("btnPrinttbpgbaspreis.Image"), System.Drawing.Image)
        Me.btnPrinttbpgbaspreis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgbaspreis.Location = New System.Drawing.Point(896, 591)
        Me.btnPrinttbpgbaspreis.Name = "btnPrinttbpgbaspreis"
        Me.btnPrinttbpgbaspreis.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgbaspreis.TabIndex = 121
        Me.btnPrinttbpgbaspreis.Text = "drucken"
        '
        'uddprGut
        '
        Appearance155.BackColor = System.Drawing.SystemColors.Window
        Appearance155.BorderColor = System.Drawing.Color.Silver
        Me.uddprGut.DisplayLayout.Appearance = Appearance155
        UltraGridColumn69.Header.VisiblePosition = 0
        UltraGridColumn69.Width = 75
        UltraGridColumn70.Header.VisiblePosition = 1
        UltraGridColumn71.Header.VisiblePosition = 2
        UltraGridColumn72.Header.VisiblePosition = 3
        UltraGridColumn73.Header.VisiblePosition = 4
        UltraGridColumn74.Header.VisiblePosition = 5
        UltraGridColumn75.Header.VisiblePosition = 6
        UltraGridBand15.Columns.AddRange(New Object() {UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75})
        Me.uddprGut.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Me.uddprGut.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddprGut.DisplayMember = "Guete"
        Me.uddprGut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddprGut.Location = New System.Drawing.Point(576, 264)
        Me.uddprGut.Name = "uddprGut"
        Me.uddprGut.Size = New System.Drawing.Size(248, 160)
        Me.uddprGut.TabIndex = 119
        Me.uddprGut.ValueMember = "IDGuete"
        Me.uddprGut.Visible = False
        '
        'uddM4EHMeng
        '
        Appearance156.BackColor = System.Drawing.SystemColors.Window
        Appearance156.BorderColor = System.Drawing.Color.Silver
        Me.uddM4EHMeng.DisplayLayout.Appearance = Appearance156
        UltraGridColumn76.Header.VisiblePosition = 0
        UltraGridColumn76.Width = 54
        UltraGridColumn77.Header.VisiblePosition = 1
        UltraGridColumn77.Width = 95
        UltraGridColumn78.Header.VisiblePosition = 2
        UltraGridBand16.Columns.AddRange(New Object() {UltraGridColumn76, UltraGridColumn77, UltraGridColumn78})
        Me.uddM4EHMeng.DisplayLayout.BandsSerializer.Add(UltraGridBand16)
        Me.uddM4EHMeng.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddM4EHMeng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddM4EHMeng.Location = New System.Drawing.Point(576, 120)
        Me.uddM4EHMeng.Name = "uddM4EHMeng"
        Me.uddM4EHMeng.Size = New System.Drawing.Size(224, 152)
        Me.uddM4EHMeng.TabIndex = 117
        Me.uddM4EHMeng.Visible = False
        '
        'uddM5EHErl
        '
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Appearance157.BorderColor = System.Drawing.Color.Silver
        Me.uddM5EHErl.DisplayLayout.Appearance = Appearance157
        UltraGridColumn79.Header.VisiblePosition = 0
        UltraGridColumn80.Header.VisiblePosition = 1
        UltraGridColumn80.Width = 87
        UltraGridColumn81.Header.VisiblePosition = 2
        UltraGridColumn81.Width = 54
        UltraGridBand17.Columns.AddRange(New Object() {UltraGridColumn79, UltraGridColumn80, UltraGridColumn81})
        Me.uddM5EHErl.DisplayLayout.BandsSerializer.Add(UltraGridBand17)
        Me.uddM5EHErl.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddM5EHErl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddM5EHErl.Location = New System.Drawing.Point(424, 168)
        Me.uddM5EHErl.Name = "uddM5EHErl"
        Me.uddM5EHErl.Size = New System.Drawing.Size(224, 152)
        Me.uddM5EHErl.TabIndex = 116
        Me.uddM5EHErl.Visible = False
        '
        'uddHKSKLasse
        '
        Appearance158.BackColor = System.Drawing.SystemColors.Window
        Appearance158.BorderColor = System.Drawing.Color.Silver
        Me.uddHKSKLasse.DisplayLayout.Appearance = Appearance158
        UltraGridColumn82.Header.VisiblePosition = 0
        UltraGridColumn82.Width = 66
        Appearance159.TextHAlignAsString = "Center"
        UltraGridColumn83.CellAppearance = Appearance159
        UltraGridColumn83.Header.VisiblePosition = 1
        UltraGridColumn83.Width = 85
        Appearance160.TextHAlignAsString = "Center"
        UltraGridColumn84.CellAppearance = Appearance160
        UltraGridColumn84.Header.VisiblePosition = 2
        UltraGridColumn84.Width = 64
        Appearance161.TextHAlignAsString = "Center"
        UltraGridColumn85.CellAppearance = Appearance161
        UltraGridColumn85.Header.VisiblePosition = 3
        UltraGridColumn85.Width = 77
        Appearance162.TextHAlignAsString = "Center"
        UltraGridColumn86.CellAppearance = Appearance162
        UltraGridColumn86.Header.VisiblePosition = 4
        UltraGridColumn86.Width = 78
        UltraGridBand18.Columns.AddRange(New Object() {UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86})
        Me.uddHKSKLasse.DisplayLayout.BandsSerializer.Add(UltraGridBand18)
        Me.uddHKSKLasse.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddHKSKLasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddHKSKLasse.Location = New System.Drawing.Point(149, 326)
        Me.uddHKSKLasse.Name = "uddHKSKLasse"
        Me.uddHKSKLasse.Size = New System.Drawing.Size(392, 152)
        Me.uddHKSKLasse.TabIndex = 115
        Me.uddHKSKLasse.Visible = False
        '
        'uddEHZuAb
        '
        Appearance163.BackColor = System.Drawing.SystemColors.Window
        Appearance163.BorderColor = System.Drawing.Color.Silver
        Me.uddEHZuAb.DisplayLayout.Appearance = Appearance163
        UltraGridColumn87.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn87.Header.VisiblePosition = 0
        UltraGridColumn88.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn88.Header.VisiblePosition = 1
        UltraGridColumn88.Width = 177
        UltraGridColumn89.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn89.Header.VisiblePosition = 2
        UltraGridColumn89.Width = 72
        UltraGridColumn90.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn90.Header.VisiblePosition = 3
        UltraGridColumn90.Width = 88
        UltraGridColumn91.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn91.Header.VisiblePosition = 4
        UltraGridColumn92.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn92.Header.VisiblePosition = 5
        UltraGridBand19.Columns.AddRange(New Object() {UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92})
        Me.uddEHZuAb.DisplayLayout.BandsSerializer.Add(UltraGridBand19)
        Me.uddEHZuAb.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddEHZuAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddEHZuAb.Location = New System.Drawing.Point(32, 280)
        Me.uddEHZuAb.Name = "uddEHZuAb"
        Me.uddEHZuAb.Size = New System.Drawing.Size(496, 152)
        Me.uddEHZuAb.TabIndex = 118
        Me.uddEHZuAb.Visible = False
        '
        'tbpgTA
        '
        Me.tbpgTA.Controls.Add(Me.grpUnternehmer)
        Me.tbpgTA.Controls.Add(Me.uddTarifStueck)
        Me.tbpgTA.Controls.Add(Me.uddTarifZeit)
        Me.tbpgTA.Controls.Add(Me.grpZeitlohn)
        Me.tbpgTA.Controls.Add(Me.uddHKSSorte)
        Me.tbpgTA.Controls.Add(Me.uddMasch)
        Me.tbpgTA.Controls.Add(Me.uddLohnStd)
        Me.tbpgTA.Controls.Add(Me.uddKlasseEST)
        Me.tbpgTA.Controls.Add(Me.uddBaAll)
        Me.tbpgTA.Controls.Add(Me.uddEinheitZeit)
        Me.tbpgTA.Controls.Add(Me.uddEinsatzart)
        Me.tbpgTA.Controls.Add(Me.uddLohnform)
        Me.tbpgTA.Controls.Add(Me.uddEinheitStueck)
        Me.tbpgTA.Controls.Add(Me.uddMwSt)
        Me.tbpgTA.Controls.Add(Me.uddHerkunft)
        Me.tbpgTA.Controls.Add(Me.uddBegrenzungsart)
        Me.tbpgTA.Controls.Add(Me.uddEinheitBezug)
        Me.tbpgTA.Controls.Add(Me.uddTarifSeillinie)
        Me.tbpgTA.Controls.Add(Me.uddTeilarbeit)
        Me.tbpgTA.Controls.Add(Me.ugrVerf)
        Me.tbpgTA.Controls.Add(Me.grpEST)
        Me.tbpgTA.Controls.Add(Me.grpArbVerf)
        Me.tbpgTA.Controls.Add(Me.grpUmfang)
        Me.tbpgTA.Controls.Add(Me.btnPrinttbpgArbeit)
        Me.tbpgTA.Controls.Add(Me.grpRotte)
        Me.tbpgTA.Controls.Add(Me.btnDeltbpgArbeit)
        Me.tbpgTA.Controls.Add(Me.btnExceltbpgArbeit)
        Me.tbpgTA.Controls.Add(Me.btnNewtbpgArbeit)
        Me.tbpgTA.Controls.Add(Me.btnSavetbpgArbeit)
        Me.tbpgTA.Controls.Add(Me.grpStckLohn)
        Me.tbpgTA.Controls.Add(Me.ugrTA)
        Me.tbpgTA.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTA.Name = "tbpgTA"
        Me.tbpgTA.Size = New System.Drawing.Size(1276, 628)
        Me.tbpgTA.TabIndex = 8
        Me.tbpgTA.Text = "Verfahren u. Teilarbeit"
        Me.tbpgTA.UseVisualStyleBackColor = True
        '
        'grpUnternehmer
        '
        Me.grpUnternehmer.Controls.Add(Me.cbUMwSt)
        Me.grpUnternehmer.Controls.Add(Me.uneMWST)
        Me.grpUnternehmer.Controls.Add(Me.nudUZ)
        Me.grpUnternehmer.Controls.Add(Me.lblMwst)
        Me.grpUnternehmer.Controls.Add(Me.lblUZ)
        Me.grpUnternehmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUnternehmer.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpUnternehmer.Location = New System.Drawing.Point(3, 535)
        Me.grpUnternehmer.Name = "grpUnternehmer"
        Me.grpUnternehmer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpUnternehmer.Size = New System.Drawing.Size(309, 55)
        Me.grpUnternehmer.TabIndex = 151
        Me.grpUnternehmer.TabStop = False
        Me.grpUnternehmer.Text = "Zusatzangaben für Unternehmer"
        '
        'cbUMwSt
        '
        Me.cbUMwSt.AutoSize = True
        Me.cbUMwSt.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbUMwSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUMwSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUMwSt.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbUMwSt.Location = New System.Drawing.Point(212, 8)
        Me.cbUMwSt.Name = "cbUMwSt"
        Me.cbUMwSt.Size = New System.Drawing.Size(87, 17)
        Me.cbUMwSt.TabIndex = 116
        Me.cbUMwSt.Text = "mit MwSt.     "
        Me.cbUMwSt.UseVisualStyleBackColor = True
        '
        'uneMWST
        '
        Me.uneMWST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uneMWST.Location = New System.Drawing.Point(262, 31)
        Me.uneMWST.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.uneMWST.MaskInput = "nnn.nn"
        Me.uneMWST.Name = "uneMWST"
        Me.uneMWST.NullText = "0"
        Me.uneMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.uneMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uneMWST.Size = New System.Drawing.Size(41, 21)
        Me.uneMWST.TabIndex = 114
        '
        'nudUZ
        '
        Me.nudUZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudUZ.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudUZ.Location = New System.Drawing.Point(139, 22)
        Me.nudUZ.Name = "nudUZ"
        Me.nudUZ.Size = New System.Drawing.Size(64, 20)
        Me.nudUZ.TabIndex = 113
        Me.nudUZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMwst
        '
        Me.lblMwst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMwst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMwst.Location = New System.Drawing.Point(209, 22)
        Me.lblMwst.Name = "lblMwst"
        Me.lblMwst.Size = New System.Drawing.Size(56, 30)
        Me.lblMwst.TabIndex = 98
        Me.lblMwst.Text = " zzgl. Mwst [%]"
        Me.lblMwst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUZ
        '
        Me.lblUZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUZ.Location = New System.Drawing.Point(7, 21)
        Me.lblUZ.Name = "lblUZ"
        Me.lblUZ.Size = New System.Drawing.Size(143, 21)
        Me.lblUZ.TabIndex = 42
        Me.lblUZ.Text = "Unternehmerzuschlag [%] :"
        Me.lblUZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uddTarifStueck
        '
        Appearance164.BackColor = System.Drawing.SystemColors.Window
        Appearance164.BorderColor = System.Drawing.Color.Silver
        Me.uddTarifStueck.DisplayLayout.Appearance = Appearance164
        Me.uddTarifStueck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    End Sub

End Class
