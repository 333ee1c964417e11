Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formstamm))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn108 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn127 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand16 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand17 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn136 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn137 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn138 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn139 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn140 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn141 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn142 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand18 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn143 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn144 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn145 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn146 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn147 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn148 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn149 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand19 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn150 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn151 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn152 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn153 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn154 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn155 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn156 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn157 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn158 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn159 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn160 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn161 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn162 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn163 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand21 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn164 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn165 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn166 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn167 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn168 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn169 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn170 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim ValueListItem101 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem102 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem103 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem104 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem105 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem106 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem107 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem108 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem109 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem110 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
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
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'ucbelang22
        '
        Me.ucbelang22.Location = New System.Drawing.Point(298, 192)
        Me.ucbelang22.Name = "ucbelang22"
        Me.ucbelang22.NullText = "0"
        Me.ucbelang22.Size = New System.Drawing.Size(50, 21)
        Me.ucbelang22.TabIndex = 15
        Me.ucbelang22.Text = "0"
        '
        'ucbgut43
        '
        Appearance24.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut43.Appearance = Appearance24
        Me.ucbgut43.CheckedListSettings.CheckStateMember = ""
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut43.DisplayLayout.Appearance = Appearance25
        UltraGridColumn108.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn108.Header.VisiblePosition = 0
        UltraGridColumn109.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn109.Header.VisiblePosition = 1
        UltraGridColumn110.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn110.Header.VisiblePosition = 2
        UltraGridColumn111.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn111.Header.VisiblePosition = 3
        UltraGridColumn112.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn112.Header.VisiblePosition = 4
        UltraGridColumn113.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn113.Header.VisiblePosition = 5
        UltraGridColumn114.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn114.Header.VisiblePosition = 6
        UltraGridBand13.Columns.AddRange(New Object() {UltraGridColumn108, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114})
        Me.ucbgut43.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.ucbgut43.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut43.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut43.DisplayLayout.Override.CellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut43.DisplayLayout.Override.RowAppearance = Appearance17
        Me.ucbgut43.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut43.DisplayMember = "Guete"
        Me.ucbgut43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut43.Location = New System.Drawing.Point(374, 256)
        Me.ucbgut43.Name = "ucbgut43"
        Me.ucbgut43.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut43.SyncWithCurrencyManager = True
        Me.ucbgut43.TabIndex = 28
        Me.ucbgut43.ValueMember = "IDGuete"
        '
        'ucbgut33
        '
        Appearance18.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut33.Appearance = Appearance18
        Me.ucbgut33.CheckedListSettings.CheckStateMember = ""
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut33.DisplayLayout.Appearance = Appearance19
        UltraGridColumn115.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn115.Header.VisiblePosition = 0
        UltraGridColumn116.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn116.Header.VisiblePosition = 1
        UltraGridColumn117.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn117.Header.VisiblePosition = 2
        UltraGridColumn118.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn118.Header.VisiblePosition = 3
        UltraGridColumn119.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn119.Header.VisiblePosition = 4
        UltraGridColumn120.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn120.Header.VisiblePosition = 5
        UltraGridColumn121.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn121.Header.VisiblePosition = 6
        UltraGridBand14.Columns.AddRange(New Object() {UltraGridColumn115, UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121})
        Me.ucbgut33.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Me.ucbgut33.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut33.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut33.DisplayLayout.Override.CellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut33.DisplayLayout.Override.RowAppearance = Appearance21
        Me.ucbgut33.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut33.DisplayMember = "Guete"
        Me.ucbgut33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut33.Location = New System.Drawing.Point(374, 224)
        Me.ucbgut33.Name = "ucbgut33"
        Me.ucbgut33.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut33.SyncWithCurrencyManager = True
        Me.ucbgut33.TabIndex = 22
        Me.ucbgut33.ValueMember = "IDGuete"
        '
        'ucbgut21
        '
        Appearance22.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut21.Appearance = Appearance22
        Me.ucbgut21.CheckedListSettings.CheckStateMember = ""
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut21.DisplayLayout.Appearance = Appearance23
        UltraGridColumn122.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn122.Header.VisiblePosition = 0
        UltraGridColumn123.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn123.Header.VisiblePosition = 1
        UltraGridColumn124.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn124.Header.VisiblePosition = 2
        UltraGridColumn125.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn125.Header.VisiblePosition = 3
        UltraGridColumn126.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn126.Header.VisiblePosition = 4
        UltraGridColumn127.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn127.Header.VisiblePosition = 5
        UltraGridColumn128.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn128.Header.VisiblePosition = 6
        UltraGridBand15.Columns.AddRange(New Object() {UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126, UltraGridColumn127, UltraGridColumn128})
        Me.ucbgut21.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Me.ucbgut21.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut21.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut21.DisplayLayout.Override.CellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut21.DisplayLayout.Override.RowAppearance = Appearance9
        Me.ucbgut21.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut21.DisplayMember = "Guete"
        Me.ucbgut21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut21.Location = New System.Drawing.Point(102, 192)
        Me.ucbgut21.Name = "ucbgut21"
        Me.ucbgut21.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut21.SyncWithCurrencyManager = True
        Me.ucbgut21.TabIndex = 12
        Me.ucbgut21.ValueMember = "IDGuete"
        '
        'ucbgut23
        '
        Appearance10.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut23.Appearance = Appearance10
        Me.ucbgut23.CheckedListSettings.CheckStateMember = ""
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut23.DisplayLayout.Appearance = Appearance11
        UltraGridColumn129.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn129.Header.VisiblePosition = 0
        UltraGridColumn130.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn130.Header.VisiblePosition = 1
        UltraGridColumn131.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn131.Header.VisiblePosition = 2
        UltraGridColumn132.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn132.Header.VisiblePosition = 3
        UltraGridColumn133.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn133.Header.VisiblePosition = 4
        UltraGridColumn134.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn134.Header.VisiblePosition = 5
        UltraGridColumn135.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn135.Header.VisiblePosition = 6
        UltraGridBand16.Columns.AddRange(New Object() {UltraGridColumn129, UltraGridColumn130, UltraGridColumn131, UltraGridColumn132, UltraGridColumn133, UltraGridColumn134, UltraGridColumn135})
        Me.ucbgut23.DisplayLayout.BandsSerializer.Add(UltraGridBand16)
        Me.ucbgut23.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut23.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut23.DisplayLayout.Override.CellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut23.DisplayLayout.Override.RowAppearance = Appearance13
        Me.ucbgut23.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut23.DisplayMember = "Guete"
        Me.ucbgut23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut23.Location = New System.Drawing.Point(374, 192)
        Me.ucbgut23.Name = "ucbgut23"
        Me.ucbgut23.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut23.SyncWithCurrencyManager = True
        Me.ucbgut23.TabIndex = 16
        Me.ucbgut23.ValueMember = "IDGuete"
        '
        'ucbgut42
        '
        Appearance14.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut42.Appearance = Appearance14
        Me.ucbgut42.CheckedListSettings.CheckStateMember = ""
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut42.DisplayLayout.Appearance = Appearance15
        UltraGridColumn136.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn136.Header.VisiblePosition = 0
        UltraGridColumn137.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn137.Header.VisiblePosition = 1
        UltraGridColumn138.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn138.Header.VisiblePosition = 2
        UltraGridColumn139.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn139.Header.VisiblePosition = 3
        UltraGridColumn140.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn140.Header.VisiblePosition = 4
        UltraGridColumn141.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn141.Header.VisiblePosition = 5
        UltraGridColumn142.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn142.Header.VisiblePosition = 6
        UltraGridBand17.Columns.AddRange(New Object() {UltraGridColumn136, UltraGridColumn137, UltraGridColumn138, UltraGridColumn139, UltraGridColumn140, UltraGridColumn141, UltraGridColumn142})
        Me.ucbgut42.DisplayLayout.BandsSerializer.Add(UltraGridBand17)
        Me.ucbgut42.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut42.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut42.DisplayLayout.Override.CellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut42.DisplayLayout.Override.RowAppearance = Appearance5
        Me.ucbgut42.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut42.DisplayMember = "Guete"
        Me.ucbgut42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut42.Location = New System.Drawing.Point(236, 256)
        Me.ucbgut42.Name = "ucbgut42"
        Me.ucbgut42.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut42.SyncWithCurrencyManager = True
        Me.ucbgut42.TabIndex = 26
        Me.ucbgut42.ValueMember = "IDGuete"
        '
        'ucbgut31
        '
        Appearance6.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut31.Appearance = Appearance6
        Me.ucbgut31.CheckedListSettings.CheckStateMember = ""
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut31.DisplayLayout.Appearance = Appearance7
        UltraGridColumn143.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn143.Header.VisiblePosition = 0
        UltraGridColumn144.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn144.Header.VisiblePosition = 1
        UltraGridColumn145.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn145.Header.VisiblePosition = 2
        UltraGridColumn146.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn146.Header.VisiblePosition = 3
        UltraGridColumn147.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn147.Header.VisiblePosition = 4
        UltraGridColumn148.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn148.Header.VisiblePosition = 5
        UltraGridColumn149.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn149.Header.VisiblePosition = 6
        UltraGridBand18.Columns.AddRange(New Object() {UltraGridColumn143, UltraGridColumn144, UltraGridColumn145, UltraGridColumn146, UltraGridColumn147, UltraGridColumn148, UltraGridColumn149})
        Me.ucbgut31.DisplayLayout.BandsSerializer.Add(UltraGridBand18)
        Me.ucbgut31.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut31.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut31.DisplayLayout.Override.CellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut31.DisplayLayout.Override.RowAppearance = Appearance27
        Me.ucbgut31.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut31.DisplayMember = "Guete"
        Me.ucbgut31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut31.Location = New System.Drawing.Point(102, 224)
        Me.ucbgut31.Name = "ucbgut31"
        Me.ucbgut31.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut31.SyncWithCurrencyManager = True
        Me.ucbgut31.TabIndex = 18
        Me.ucbgut31.ValueMember = "IDGuete"
        '
        'ucbgut41
        '
        Appearance28.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut41.Appearance = Appearance28
        Me.ucbgut41.CheckedListSettings.CheckStateMember = ""
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut41.DisplayLayout.Appearance = Appearance29
        UltraGridColumn150.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn150.Header.VisiblePosition = 0
        UltraGridColumn151.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn151.Header.VisiblePosition = 1
        UltraGridColumn152.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn152.Header.VisiblePosition = 2
        UltraGridColumn153.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn153.Header.VisiblePosition = 3
        UltraGridColumn154.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn154.Header.VisiblePosition = 4
        UltraGridColumn155.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn155.Header.VisiblePosition = 5
        UltraGridColumn156.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn156.Header.VisiblePosition = 6
        UltraGridBand19.Columns.AddRange(New Object() {UltraGridColumn150, UltraGridColumn151, UltraGridColumn152, UltraGridColumn153, UltraGridColumn154, UltraGridColumn155, UltraGridColumn156})
        Me.ucbgut41.DisplayLayout.BandsSerializer.Add(UltraGridBand19)
        Me.ucbgut41.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut41.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut41.DisplayLayout.Override.CellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut41.DisplayLayout.Override.RowAppearance = Appearance31
        Me.ucbgut41.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut41.DisplayMember = "Guete"
        Me.ucbgut41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut41.Location = New System.Drawing.Point(102, 256)
        Me.ucbgut41.Name = "ucbgut41"
        Me.ucbgut41.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut41.SyncWithCurrencyManager = True
        Me.ucbgut41.TabIndex = 24
        Me.ucbgut41.ValueMember = "IDGuete"
        '
        'ucbgut32
        '
        Appearance32.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut32.Appearance = Appearance32
        Me.ucbgut32.CheckedListSettings.CheckStateMember = ""
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut32.DisplayLayout.Appearance = Appearance33
        UltraGridColumn157.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn157.Header.VisiblePosition = 0
        UltraGridColumn158.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn158.Header.VisiblePosition = 1
        UltraGridColumn159.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn159.Header.VisiblePosition = 2
        UltraGridColumn160.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn160.Header.VisiblePosition = 3
        UltraGridColumn161.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn161.Header.VisiblePosition = 4
        UltraGridColumn162.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn162.Header.VisiblePosition = 5
        UltraGridColumn163.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn163.Header.VisiblePosition = 6
        UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn157, UltraGridColumn158, UltraGridColumn159, UltraGridColumn160, UltraGridColumn161, UltraGridColumn162, UltraGridColumn163})
        Me.ucbgut32.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Me.ucbgut32.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut32.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut32.DisplayLayout.Override.CellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut32.DisplayLayout.Override.RowAppearance = Appearance35
        Me.ucbgut32.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut32.DisplayMember = "Guete"
        Me.ucbgut32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut32.Location = New System.Drawing.Point(236, 224)
        Me.ucbgut32.Name = "ucbgut32"
        Me.ucbgut32.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut32.SyncWithCurrencyManager = True
        Me.ucbgut32.TabIndex = 20
        Me.ucbgut32.ValueMember = "IDGuete"
        '
        'ucbgut22
        '
        Appearance36.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut22.Appearance = Appearance36
        Me.ucbgut22.CheckedListSettings.CheckStateMember = ""
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut22.DisplayLayout.Appearance = Appearance37
        UltraGridColumn164.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn164.Header.VisiblePosition = 0
        UltraGridColumn165.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn165.Header.VisiblePosition = 1
        UltraGridColumn166.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn166.Header.VisiblePosition = 2
        UltraGridColumn167.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn167.Header.VisiblePosition = 3
        UltraGridColumn168.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn168.Header.VisiblePosition = 4
        UltraGridColumn169.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn169.Header.VisiblePosition = 5
        UltraGridColumn170.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn170.Header.VisiblePosition = 6
        UltraGridBand21.Columns.AddRange(New Object() {UltraGridColumn164, UltraGridColumn165, UltraGridColumn166, UltraGridColumn167, UltraGridColumn168, UltraGridColumn169, UltraGridColumn170})
        Me.ucbgut22.DisplayLayout.BandsSerializer.Add(UltraGridBand21)
        Me.ucbgut22.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbgut22.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut22.DisplayLayout.Override.CellAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut22.DisplayLayout.Override.RowAppearance = Appearance43
        Me.ucbgut22.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut22.DisplayMember = "Guete"
        Me.ucbgut22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut22.Location = New System.Drawing.Point(236, 192)
        Me.ucbgut22.Name = "ucbgut22"
        Me.ucbgut22.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut22.SyncWithCurrencyManager = True
        Me.ucbgut22.TabIndex = 14
        Me.ucbgut22.ValueMember = "IDGuete"
        '
        'ucbePr4
        '
        Appearance38.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbePr4.Appearance = Appearance38
        Me.ucbePr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem61.DataValue = CType(0D, Decimal)
        ValueListItem61.DisplayText = ""
        ValueListItem62.DataValue = CType(5D, Decimal)
        ValueListItem62.DisplayText = ""
        ValueListItem63.DataValue = CType(10D, Decimal)
        ValueListItem63.DisplayText = ""
        ValueListItem64.DataValue = CType(15D, Decimal)
        ValueListItem64.DisplayText = ""
        ValueListItem65.DataValue = CType(20D, Decimal)
        ValueListItem65.DisplayText = ""
        ValueListItem66.DataValue = CType(25D, Decimal)
        ValueListItem67.DataValue = CType(30D, Decimal)
        ValueListItem68.DataValue = CType(35D, Decimal)
        ValueListItem69.DataValue = CType(40D, Decimal)
        ValueListItem70.DataValue = CType(45D, Decimal)
        ValueListItem71.DataValue = CType(50D, Decimal)
        ValueListItem72.DataValue = CType(55D, Decimal)
        ValueListItem73.DataValue = CType(60D, Decimal)
        ValueListItem74.DataValue = CType(65D, Decimal)
        ValueListItem75.DataValue = CType(70D, Decimal)
        ValueListItem76.DataValue = CType(75D, Decimal)
        ValueListItem77.DataValue = CType(80D, Decimal)
        ValueListItem78.DataValue = CType(85D, Decimal)
        ValueListItem79.DataValue = CType(90D, Decimal)
        ValueListItem80.DataValue = CType(95D, Decimal)
        ValueListItem81.DataValue = CType(100D, Decimal)
        Me.ucbePr4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64, ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68, ValueListItem69, ValueListItem70, ValueListItem71, ValueListItem72, ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79, ValueListItem80, ValueListItem81})
        Me.ucbePr4.Location = New System.Drawing.Point(32, 256)
        Me.ucbePr4.Name = "ucbePr4"
        Me.ucbePr4.NullText = "0"
        Me.ucbePr4.Size = New System.Drawing.Size(50, 21)
        Me.ucbePr4.TabIndex = 23
        Me.ucbePr4.Text = "0"
        '
        'ucbePr3
        '
        Appearance39.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbePr3.Appearance = Appearance39
        Me.ucbePr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem82.DataValue = CType(0D, Decimal)
        ValueListItem82.DisplayText = ""
        ValueListItem83.DataValue = CType(5D, Decimal)
        ValueListItem83.DisplayText = ""
        ValueListItem84.DataValue = CType(10D, Decimal)
        ValueListItem84.DisplayText = ""
        ValueListItem85.DataValue = CType(15D, Decimal)
        ValueListItem85.DisplayText = ""
        ValueListItem86.DataValue = CType(20D, Decimal)
        ValueListItem86.DisplayText = ""
        ValueListItem87.DataValue = CType(25D, Decimal)
        ValueListItem88.DataValue = CType(30D, Decimal)
        ValueListItem89.DataValue = CType(35D, Decimal)
        ValueListItem90.DataValue = CType(40D, Decimal)
        ValueListItem91.DataValue = CType(45D, Decimal)
        ValueListItem92.DataValue = CType(50D, Decimal)
        ValueListItem93.DataValue = CType(55D, Decimal)
        ValueListItem94.DataValue = CType(60D, Decimal)
        ValueListItem95.DataValue = CType(65D, Decimal)
        ValueListItem96.DataValue = CType(70D, Decimal)
        ValueListItem97.DataValue = CType(75D, Decimal)
        ValueListItem98.DataValue = CType(80D, Decimal)
        ValueListItem99.DataValue = CType(85D, Decimal)
        ValueListItem100.DataValue = CType(90D, Decimal)
        ValueListItem101.DataValue = CType(95D, Decimal)
        ValueListItem102.DataValue = CType(100D, Decimal)
        Me.ucbePr3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem82, ValueListItem83, ValueListItem84, ValueListItem85, ValueListItem86, ValueListItem87, ValueListItem88, ValueListItem89, ValueListItem90, ValueListItem91, ValueListItem92, ValueListItem93, ValueListItem94, ValueListItem95, ValueListItem96, ValueListItem97, ValueListItem98, ValueListItem99, ValueListItem100, ValueListItem101, ValueListItem102})
        Me.ucbePr3.Location = New System.Drawing.Point(32, 224)
        Me.ucbePr3.Name = "ucbePr3"
        Me.ucbePr3.NullText = "0"
        Me.ucbePr3.Size = New System.Drawing.Size(50, 21)
        Me.ucbePr3.TabIndex = 17
        '
        'ucbePr2
        '
        Appearance40.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbePr2.Appearance = Appearance40
        Me.ucbePr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem103.DataValue = CType(0D, Decimal)
        ValueListItem103.DisplayText = ""
        ValueListItem104.DataValue = CType(5D, Decimal)
        ValueListItem104.DisplayText = ""
        ValueListItem105.DataValue = CType(10D, Decimal)
        ValueListItem105.DisplayText = ""
        ValueListItem106.DataValue = CType(15D, Decimal)
        ValueListItem106.DisplayText = ""
        ValueListItem107.DataValue = CType(20D, Decimal)
        ValueListItem107.DisplayText = ""
        ValueListItem108.DataValue = CType(25D, Decimal)
        ValueListItem109.DataValue = CType(30D, Decimal)
        ValueListItem110.DataValue = CType(35D, Decimal)
        ValueListItem111.DataValue = CType(40D, Decimal)
        ValueListItem112.DataValue = CType(45D, Decimal)
        ValueListItem113.DataValue = CType(50D, Decimal)
        ValueListItem114.DataValue = CType(55D, Decimal)
        ValueListItem115.DataValue = CType(60D, Decimal)
        ValueListItem116.DataValue = CType(65D, Decimal)
        ValueListItem117.DataValue = CType(70D, Decimal)
        ValueListItem118.DataValue = CType(75D, Decimal)
        ValueListItem119.DataValue = CType(80D, Decimal)
        ValueListItem120.DataValue = CType(85D, Decimal)
        ValueListItem121.DataValue = CType(90D, Decimal)
        ValueListItem122.DataValue = CType(95D, Decimal)
        ValueListItem123.DataValue = CType(100D, Decimal)
        Me.ucbePr2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem103, ValueListItem104, ValueListItem105, ValueListItem106, ValueListItem107, ValueListItem108, ValueListItem109, ValueListItem110, ValueListItem111, ValueListItem112, ValueListItem113, ValueListItem114, ValueListItem115, ValueListItem116, ValueListItem117, ValueListItem118, ValueListItem119, ValueListItem120, ValueListItem121, ValueListItem122, ValueListItem123})
        Me.ucbePr2.Location = New System.Drawing.Point(32, 192)
        Me.ucbePr2.Name = "ucbePr2"
        Me.ucbePr2.NullText = "0"
        Me.ucbePr2.Size = New System.Drawing.Size(50, 21)
        Me.ucbePr2.TabIndex = 11
        Me.ucbePr2.Text = "0"
        '
        'lblTeilk
        '
        Me.lblTeilk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeilk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTeilk.Location = New System.Drawing.Point(8, 72)
        Me.lblTeilk.Name = "lblTeilk"
        Me.lblTeilk.Size = New System.Drawing.Size(64, 40)
        Me.lblTeilk.TabIndex = 86
        Me.lblTeilk.Text = "Teil - kollektive"
        Me.lblTeilk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Image = My.Resources.Resources.Baum2
        Me.PictureBox1.Location = New System.Drawing.Point(88, 61)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(309, 61)
        Me.PictureBox1.TabIndex = 85
        Me.PictureBox1.TabStop = False
        '
        'pbl2
        '
        Me.pbl2.Image = CType(resources.GetObject("pbl2.Image"), System.Drawing.Image)
        Me.pbl2.Location = New System.Drawing.Point(225, 128)
        Me.pbl2.Name = "pbl2"
        Me.pbl2.Size = New System.Drawing.Size(8, 152)
        Me.pbl2.TabIndex = 129
        Me.pbl2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(360, 128)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(8, 152)
        Me.PictureBox3.TabIndex = 131
        Me.PictureBox3.TabStop = False
        '
        'ugrGutIL
        '
        Me.ugrGutIL.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrGutIL.DisplayLayout.Appearance = Appearance41
    End Sub

End Class
