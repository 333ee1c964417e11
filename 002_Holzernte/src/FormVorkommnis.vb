Option Explicit On
Option Strict Off

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access.Dao


Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart24()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand25 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M6Stueckmasse", -1)
        Dim UltraGridColumn4311 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStueckmasse")
        Dim UltraGridColumn4511 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTeilarbeit")
        Dim UltraGridColumn4611 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LosNrID")
        Dim UltraGridColumn4711 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BaumartName")
        Dim UltraGridColumn4811 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HksSorteName")
        Dim UltraGridColumn4911 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SortimentName")
        Dim UltraGridColumn1911 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHD_cmmR")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5011 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Stueckzahl")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VolumenVerwertet_EfmoR")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5211 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VolumenBaum_EfmoR")
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5311 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VolumenSorten_EfmoR")
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5411 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDXlang_cmmR")
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5511 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StueckzahlXlang")
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5611 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VolumenBaumXlang_EfmoR")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand26 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M4Los", -1)
        Dim UltraGridColumn5711 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn5811 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa", -1, "uddBaAll")
        Dim UltraGridColumn5911 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKollektiv")
        Dim UltraGridColumn6011 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDLosNr")
        Dim UltraGridColumn6111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sortiment")
        Dim UltraGridColumn6211 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrindet")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6311 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDMin_cm")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6411 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDMax_cm")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand27 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ZuschlagBaumEST", -1)
        Dim UltraGridColumn6511 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn6611 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTeilarbeit")
        Dim UltraGridColumn6711 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa", -1, "uddBaAll")
        Dim UltraGridColumn6811 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Entrindet")
        Dim UltraGridColumn6911 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hoehenstufe", -1, "uddHoehest")
        Dim UltraGridColumn7011 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SummeZuschlagB")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand28 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("  DefM6ESTStuecksaetze", -1)
        Dim UltraGridColumn3411 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn3511 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn3611 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand29 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Vor6Verfahren", -1)
        Dim UltraGridColumn8211 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn8311 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVerfahren")
        Dim UltraGridColumn8411 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VerfahrensName")
        Dim UltraGridColumn8511 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim UltraGridColumn8611 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn8711 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Forstamtname")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'Appearance78
        '
        Appearance78.BackColor = System.Drawing.SystemColors.Control
        Appearance78.BorderColor = System.Drawing.Color.LightGray
        Appearance78.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrStueckm.DisplayLayout.Appearance = Appearance78
        '
        'UltraGridBand25
        '
        UltraGridBand25.ColHeaderLines = 3
        'UltraGridColumn4311
        '
        UltraGridColumn4311.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4311.Header.VisiblePosition = 1
        UltraGridColumn4311.Hidden = True
        'UltraGridColumn4511
        '
        UltraGridColumn4511.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4511.Header.VisiblePosition = 0
        UltraGridColumn4511.Hidden = True
        'UltraGridColumn4611
        '
        UltraGridColumn4611.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4611.Header.VisiblePosition = 2
        UltraGridColumn4611.Width = 53
        'UltraGridColumn4711
        '
        UltraGridColumn4711.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4711.Header.VisiblePosition = 3
        'UltraGridColumn4811
        '
        UltraGridColumn4811.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4811.Header.Caption = "HKSSorte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        UltraGridColumn4811.Header.VisiblePosition = 4
        UltraGridColumn4811.Width = 62
        'UltraGridColumn4911
        '
        UltraGridColumn4911.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4911.Header.VisiblePosition = 5
        'UltraGridColumn1911
        '
        UltraGridColumn1911.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance65.TextHAlignAsString = "Right"
        UltraGridColumn1911.CellAppearance = Appearance65
        Appearance77.TextHAlignAsString = "Center"
        UltraGridColumn1911.Header.Appearance = Appearance77
        UltraGridColumn1911.Header.Caption = "BHD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cmmR"
        UltraGridColumn1911.Header.VisiblePosition = 6
        UltraGridColumn1911.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn1911.Width = 71
        'UltraGridColumn5011
        '
        UltraGridColumn5011.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance80.TextHAlignAsString = "Right"
        UltraGridColumn5011.CellAppearance = Appearance80
        Appearance81.TextHAlignAsString = "Center"
        UltraGridColumn5011.Header.Appearance = Appearance81
        UltraGridColumn5011.Header.Caption = "Stueck-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zahl"
        UltraGridColumn5011.Header.VisiblePosition = 7
        UltraGridColumn5011.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Integer]
        UltraGridColumn5011.Width = 44
        'UltraGridColumn5111
        '
        UltraGridColumn5111.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance82.TextHAlignAsString = "Right"
        UltraGridColumn5111.CellAppearance = Appearance82
        Appearance83.TextHAlignAsString = "Center"
        UltraGridColumn5111.Header.Appearance = Appearance83
        UltraGridColumn5111.Header.Caption = "Volumen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Verwertet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EfmoR"
        UltraGridColumn5111.Header.VisiblePosition = 8
        UltraGridColumn5111.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn5111.Width = 67
        'UltraGridColumn5211
        '
        UltraGridColumn5211.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance84.TextHAlignAsString = "Right"
        UltraGridColumn5211.CellAppearance = Appearance84
        Appearance85.TextHAlignAsString = "Center"
        UltraGridColumn5211.Header.Appearance = Appearance85
        UltraGridColumn5211.Header.Caption = "Volumen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Baum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EfmoR"
        UltraGridColumn5211.Header.VisiblePosition = 9
        UltraGridColumn5211.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn5211.Width = 67
        'UltraGridColumn5311
        '
        UltraGridColumn5311.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance86.TextHAlignAsString = "Right"
        UltraGridColumn5311.CellAppearance = Appearance86
        Appearance87.TextHAlignAsString = "Center"
        UltraGridColumn5311.Header.Appearance = Appearance87
        UltraGridColumn5311.Header.Caption = "Volumen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sorten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EfmoR"
        UltraGridColumn5311.Header.VisiblePosition = 10
        UltraGridColumn5311.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn5311.Width = 60
        'UltraGridColumn5411
        '
        UltraGridColumn5411.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance88.TextHAlignAsString = "Right"
        UltraGridColumn5411.CellAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Center"
        UltraGridColumn5411.Header.Appearance = Appearance89
        UltraGridColumn5411.Header.Caption = "BHD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Xlang" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cmmR"
        UltraGridColumn5411.Header.VisiblePosition = 11
        UltraGridColumn5411.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn5411.Width = 62
        'UltraGridColumn5511
        '
        UltraGridColumn5511.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance90.TextHAlignAsString = "Right"
        UltraGridColumn5511.CellAppearance = Appearance90
        Appearance91.TextHAlignAsString = "Center"
        UltraGridColumn5511.Header.Appearance = Appearance91
        UltraGridColumn5511.Header.Caption = "Stueck-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zahl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Xlang"
        UltraGridColumn5511.Header.VisiblePosition = 12
        UltraGridColumn5511.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn5511.Width = 50
        'UltraGridColumn5611
        '
        UltraGridColumn5611.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance92.TextHAlignAsString = "Right"
        UltraGridColumn5611.CellAppearance = Appearance92
        Appearance93.TextHAlignAsString = "Center"
        UltraGridColumn5611.Header.Appearance = Appearance93
        UltraGridColumn5611.Header.Caption = "VolumenBaum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Xlang_EfmoR"
        UltraGridColumn5611.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn5611.Header.VisiblePosition = 13
        UltraGridColumn5611.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Double]
        UltraGridColumn5611.Width = 87
        UltraGridBand25.Columns.AddRange(New Object() {UltraGridColumn4311, UltraGridColumn4511, UltraGridColumn4611, UltraGridColumn4711, UltraGridColumn4811, UltraGridColumn4911, UltraGridColumn1911, UltraGridColumn5011, UltraGridColumn5111, UltraGridColumn5211, UltraGridColumn5311, UltraGridColumn5411, UltraGridColumn5511, UltraGridColumn5611})
        Me.ugrStueckm.DisplayLayout.BandsSerializer.Add(UltraGridBand25)
        Me.ugrStueckm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        'Appearance94
        '
        Appearance94.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrStueckm.DisplayLayout.Override.ActiveCellAppearance = Appearance94
        'Appearance95
        '
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance95.BorderColor = System.Drawing.Color.Gray
        Appearance95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance95.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrStueckm.DisplayLayout.Override.ActiveRowAppearance = Appearance95
        Me.ugrStueckm.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugrStueckm.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrStueckm.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        'Appearance96
        '
        Appearance96.BackColor = System.Drawing.SystemColors.Info
        Appearance96.ForeColor = System.Drawing.Color.Black
        Me.ugrStueckm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance96
        Me.ugrStueckm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrStueckm.Location = New System.Drawing.Point(6, 20)
        Me.ugrStueckm.Name = "ugrStueckm"
        Me.ugrStueckm.Size = New System.Drawing.Size(881, 282)
        Me.ugrStueckm.TabIndex = 194
        Me.ugrStueckm.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCloseStckm
        '
        Me.btnCloseStckm.AccessibleDescription = ""
        Me.btnCloseStckm.AccessibleName = ""
        Me.btnCloseStckm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseStckm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCloseStckm.Image = CType(resources.GetObject("btnCloseStckm.Image"), System.Drawing.Image)
        Me.btnCloseStckm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseStckm.Location = New System.Drawing.Point(379, 308)
        Me.btnCloseStckm.Name = "btnCloseStckm"
        Me.btnCloseStckm.Size = New System.Drawing.Size(88, 24)
        Me.btnCloseStckm.TabIndex = 195
        Me.btnCloseStckm.Tag = ""
        Me.btnCloseStckm.Text = "  &schließen"
        Me.btnCloseStckm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddTarifStueckWert
        '
        'Appearance97
        '
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.uddTarifStueckWert.DisplayLayout.Appearance = Appearance97
        Me.uddTarifStueckWert.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTarifStueckWert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTarifStueckWert.Location = New System.Drawing.Point(582, 98)
        Me.uddTarifStueckWert.Name = "uddTarifStueckWert"
        Me.uddTarifStueckWert.Size = New System.Drawing.Size(224, 152)
        Me.uddTarifStueckWert.TabIndex = 203
        Me.uddTarifStueckWert.Visible = False
        '
        'grpTALos
        '
        Me.grpTALos.Controls.Add(Me.btnTALosmark)
        Me.grpTALos.Controls.Add(Me.btnTALosEsc)
        Me.grpTALos.Controls.Add(Me.ugrTALos)
        Me.grpTALos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTALos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTALos.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpTALos.Location = New System.Drawing.Point(983, 377)
        Me.grpTALos.Name = "grpTALos"
        Me.grpTALos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpTALos.Size = New System.Drawing.Size(620, 157)
        Me.grpTALos.TabIndex = 140
        Me.grpTALos.TabStop = False
        Me.grpTALos.Visible = False
        '
        'btnTALosmark
        '
        Me.btnTALosmark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTALosmark.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTALosmark.Image = CType(resources.GetObject("btnTALosmark.Image"), System.Drawing.Image)
        Me.btnTALosmark.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTALosmark.Location = New System.Drawing.Point(7, 130)
        Me.btnTALosmark.Name = "btnTALosmark"
        Me.btnTALosmark.Size = New System.Drawing.Size(187, 23)
        Me.btnTALosmark.TabIndex = 196
        Me.btnTALosmark.Text = "&markierte Lose zu TA zuordnen"
        Me.btnTALosmark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTALosEsc
        '
        Me.btnTALosEsc.AccessibleDescription = ""
        Me.btnTALosEsc.AccessibleName = ""
        Me.btnTALosEsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTALosEsc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTALosEsc.Image = CType(resources.GetObject("btnTALosEsc.Image"), System.Drawing.Image)
        Me.btnTALosEsc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTALosEsc.Location = New System.Drawing.Point(460, 129)
        Me.btnTALosEsc.Name = "btnTALosEsc"
        Me.btnTALosEsc.Size = New System.Drawing.Size(88, 24)
        Me.btnTALosEsc.TabIndex = 195
        Me.btnTALosEsc.Tag = ""
        Me.btnTALosEsc.Text = "  &schließen"
        Me.btnTALosEsc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugrTALos
        '
        Me.ugrTALos.Cursor = System.Windows.Forms.Cursors.Hand
        'Appearance98
        '
        Appearance98.BackColor = System.Drawing.SystemColors.Control
        Appearance98.BorderColor = System.Drawing.Color.LightGray
        Appearance98.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrTALos.DisplayLayout.Appearance = Appearance98
        '
        'UltraGridBand26
        '
        'UltraGridColumn5711
        '
        UltraGridColumn5711.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5711.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn5711.Header.VisiblePosition = 0
        UltraGridColumn5711.Hidden = True
        UltraGridColumn5711.Width = 42
        'UltraGridColumn5811
        '
        UltraGridColumn5811.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5811.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn5811.Header.VisiblePosition = 1
        UltraGridColumn5811.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn5811.Width = 108
        'UltraGridColumn5911
        '
        UltraGridColumn5911.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5911.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn5911.Header.VisiblePosition = 2
        UltraGridColumn5911.Width = 63
        'UltraGridColumn6011
        '
        UltraGridColumn6011.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6011.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn6011.Header.VisiblePosition = 3
        UltraGridColumn6011.Width = 57
        'UltraGridColumn6111
        '
        UltraGridColumn6111.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6111.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn6111.Header.VisiblePosition = 4
        UltraGridColumn6111.Width = 189
        'UltraGridColumn6211
        '
        UltraGridColumn6211.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance99.TextHAlignAsString = "Center"
        UltraGridColumn6211.CellAppearance = Appearance99
        UltraGridColumn6211.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn6211.Header.VisiblePosition = 5
        UltraGridColumn6211.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn6211.Width = 58
        'UltraGridColumn6311
        '
        UltraGridColumn6311.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance100.TextHAlignAsString = "Center"
        UltraGridColumn6311.CellAppearance = Appearance100
        UltraGridColumn6311.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn6311.Header.VisiblePosition = 6
        UltraGridColumn6311.Width = 80
        'UltraGridColumn6411
        '
        UltraGridColumn6411.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance101.TextHAlignAsString = "Center"
        UltraGridColumn6411.CellAppearance = Appearance101
        UltraGridColumn6411.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn6411.Header.VisiblePosition = 7
        UltraGridColumn6411.Width = 78
        UltraGridBand26.Columns.AddRange(New Object() {UltraGridColumn5711, UltraGridColumn5811, UltraGridColumn5911, UltraGridColumn6011, UltraGridColumn6111, UltraGridColumn6211, UltraGridColumn6311, UltraGridColumn6411})
        Me.ugrTALos.DisplayLayout.BandsSerializer.Add(UltraGridBand26)
        Me.ugrTALos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        'Appearance102
        '
        Appearance102.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrTALos.DisplayLayout.Override.ActiveCellAppearance = Appearance102
        'Appearance103
        '
        Appearance103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance103.BorderColor = System.Drawing.Color.Gray
        Appearance103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance103.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrTALos.DisplayLayout.Override.ActiveRowAppearance = Appearance103
        Me.ugrTALos.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugrTALos.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrTALos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        'Appearance104
        '
        Appearance104.BackColor = System.Drawing.SystemColors.Info
        Appearance104.ForeColor = System.Drawing.Color.Black
        Me.ugrTALos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance104
        Me.ugrTALos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrTALos.Location = New System.Drawing.Point(7, 9)
        Me.ugrTALos.Name = "ugrTALos"
        Me.ugrTALos.Size = New System.Drawing.Size(605, 120)
        Me.ugrTALos.TabIndex = 194
        Me.ugrTALos.Text = "TA Losen zuordnen - Lose markieren"
        Me.ugrTALos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'uddTarifZeit
        '
        'Appearance105
        '
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Me.uddTarifZeit.DisplayLayout.Appearance = Appearance105
        Me.uddTarifZeit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTarifZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTarifZeit.Location = New System.Drawing.Point(312, 98)
        Me.uddTarifZeit.Name = "uddTarifZeit"
        Me.uddTarifZeit.Size = New System.Drawing.Size(224, 152)
        Me.uddTarifZeit.TabIndex = 188
        Me.uddTarifZeit.Visible = False
        '
        'uddTarifStueck
        '
        'Appearance106
        '
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.uddTarifStueck.DisplayLayout.Appearance = Appearance106
        Me.uddTarifStueck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddTarifStueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddTarifStueck.Location = New System.Drawing.Point(632, 75)
        Me.uddTarifStueck.Name = "uddTarifStueck"
        Me.uddTarifStueck.Size = New System.Drawing.Size(224, 152)
        Me.uddTarifStueck.TabIndex = 187
        Me.uddTarifStueck.Visible = False
        '
        'grpZuschlagB
        '
        Me.grpZuschlagB.Controls.Add(Me.ugrZuschlagB)
        Me.grpZuschlagB.Controls.Add(Me.btncloseZuB)
        Me.grpZuschlagB.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpZuschlagB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpZuschlagB.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpZuschlagB.Location = New System.Drawing.Point(1830, 177)
        Me.grpZuschlagB.Name = "grpZuschlagB"
        Me.grpZuschlagB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpZuschlagB.Size = New System.Drawing.Size(434, 172)
        Me.grpZuschlagB.TabIndex = 193
        Me.grpZuschlagB.TabStop = False
        Me.grpZuschlagB.Text = "Zuschläge B für baumbezogene Hiebsmerkmale"
        Me.grpZuschlagB.Visible = False
        '
        'ugrZuschlagB
        '
        Me.ugrZuschlagB.Cursor = System.Windows.Forms.Cursors.Hand
        'Appearance107
        '
        Appearance107.BackColor = System.Drawing.SystemColors.Control
        Appearance107.BorderColor = System.Drawing.Color.LightGray
        Appearance107.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrZuschlagB.DisplayLayout.Appearance = Appearance107
        '
        'UltraGridBand27
        '
        'UltraGridColumn6511
        '
        UltraGridColumn6511.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6511.Header.VisiblePosition = 0
        UltraGridColumn6511.Hidden = True
        UltraGridColumn6511.PadChar = Global.Microsoft.VisualBasic.ChrW(48)
        UltraGridColumn6511.Width = 42
        'UltraGridColumn6611
        '
        UltraGridColumn6611.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6611.Header.VisiblePosition = 1
        UltraGridColumn6611.Hidden = True
        'UltraGridColumn6711
        '
        UltraGridColumn6711.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6711.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6711.Header.Caption = "Baumart"
        UltraGridColumn6711.Header.VisiblePosition = 2
        UltraGridColumn6711.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn6711.Width = 138
        'UltraGridColumn6811
        '
        UltraGridColumn6811.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6811.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6811.Header.VisiblePosition = 3
        UltraGridColumn6811.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn6811.Width = 57
        'UltraGridColumn6911
        '
        UltraGridColumn6911.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6911.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6911.Header.VisiblePosition = 4
        UltraGridColumn6911.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn6911.Width = 101
        'UltraGridColumn7011
        '
        UltraGridColumn7011.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance108.TextHAlignAsString = "Right"
        UltraGridColumn7011.CellAppearance = Appearance108
        UltraGridColumn7011.Header.Caption = "ZuschlagB"
        UltraGridColumn7011.Header.VisiblePosition = 5
        UltraGridColumn7011.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn7011.MaskInput = "nnn.nn"
        UltraGridColumn7011.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        UltraGridColumn7011.NullText = "0"
        UltraGridColumn7011.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7011.Width = 74
        UltraGridBand27.Columns.AddRange(New Object() {UltraGridColumn6511, UltraGridColumn6611, UltraGridColumn6711, UltraGridColumn6811, UltraGridColumn6911, UltraGridColumn7011})
        Me.ugrZuschlagB.DisplayLayout.BandsSerializer.Add(UltraGridBand27)
        Me.ugrZuschlagB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        'Appearance109
        '
        Appearance109.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrZuschlagB.DisplayLayout.Override.ActiveCellAppearance = Appearance109
        'Appearance110
        '
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance110.BorderColor = System.Drawing.Color.Gray
        Appearance110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance110.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrZuschlagB.DisplayLayout.Override.ActiveRowAppearance = Appearance110
        Me.ugrZuschlagB.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugrZuschlagB.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrZuschlagB.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        'Appearance111
        '
        Appearance111.BackColor = System.Drawing.SystemColors.Info
        Appearance111.ForeColor = System.Drawing.Color.Black
        Me.ugrZuschlagB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance111
        Me.ugrZuschlagB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrZuschlagB.Location = New System.Drawing.Point(6, 19)
        Me.ugrZuschlagB.Name = "ugrZuschlagB"
        Me.ugrZuschlagB.Size = New System.Drawing.Size(422, 122)
        Me.ugrZuschlagB.TabIndex = 196
        Me.ugrZuschlagB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btncloseZuB
        '
        Me.btncloseZuB.AccessibleDescription = ""
        Me.btncloseZuB.AccessibleName = ""
        Me.btncloseZuB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncloseZuB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btncloseZuB.Image = CType(resources.GetObject("btncloseZuB.Image"), System.Drawing.Image)
        Me.btncloseZuB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncloseZuB.Location = New System.Drawing.Point(156, 147)
        Me.btncloseZuB.Name = "btncloseZuB"
        Me.btncloseZuB.Size = New System.Drawing.Size(88, 24)
        Me.btncloseZuB.TabIndex = 195
        Me.btncloseZuB.Tag = ""
        Me.btncloseZuB.Text = "  &schließen"
        Me.btncloseZuB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddArtaEST
        '
        'Appearance112
        '
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Me.uddArtaEST.DisplayLayout.Appearance = Appearance112
        'UltraGridBand28
        '
        'UltraGridColumn3411
        '
        UltraGridColumn3411.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3411.Header.VisiblePosition = 0
        UltraGridColumn3411.Width = 48
        'UltraGridColumn3511
        '
        UltraGridColumn3511.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3511.Header.VisiblePosition = 1
        UltraGridColumn3511.Width = 215
        'UltraGridColumn3611
        '
        UltraGridColumn3611.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3611.Header.VisiblePosition = 2
        UltraGridColumn3611.Width = 56
        UltraGridBand28.Columns.AddRange(New Object() {UltraGridColumn3411, UltraGridColumn3511, UltraGridColumn3611})
        Me.uddArtaEST.DisplayLayout.BandsSerializer.Add(UltraGridBand28)
        Me.uddArtaEST.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddArtaEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddArtaEST.Location = New System.Drawing.Point(335, 87)
        Me.uddArtaEST.Name = "uddArtaEST"
        Me.uddArtaEST.Size = New System.Drawing.Size(224, 152)
        Me.uddArtaEST.TabIndex = 200
        Me.uddArtaEST.Visible = False
        '
        'uddMasch
        '
        'Appearance8
        '
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.uddMasch.DisplayLayout.Appearance = Appearance8
        Me.uddMasch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddMasch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddMasch.Location = New System.Drawing.Point(367, 62)
        Me.uddMasch.Name = "uddMasch"
        Me.uddMasch.Size = New System.Drawing.Size(224, 152)
        Me.uddMasch.TabIndex = 192
        Me.uddMasch.Visible = False
        '
        'grpSelArbeit
        '
        Me.grpSelArbeit.BackColor = System.Drawing.Color.Cornsilk
        Me.grpSelArbeit.Controls.Add(Me.btnCopyARV)
        Me.grpSelArbeit.Controls.Add(Me.btnSaveARasVorg)
        Me.grpSelArbeit.Controls.Add(Me.lblSel)
        Me.grpSelArbeit.Controls.Add(Me.ucbArbVerf)
        Me.grpSelArbeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSelArbeit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpSelArbeit.Location = New System.Drawing.Point(6, 473)
        Me.grpSelArbeit.Name = "grpSelArbeit"
        Me.grpSelArbeit.Size = New System.Drawing.Size(972, 45)
        Me.grpSelArbeit.TabIndex = 188
        Me.grpSelArbeit.TabStop = False
        Me.grpSelArbeit.Text = "Vorgabe-Auswahl Arbeitsverfahren und Speicherung als Vorgabe"
        '
        'btnCopyARV
        '
        Me.btnCopyARV.BackColor = System.Drawing.Color.Transparent
        Me.btnCopyARV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyARV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyARV.Image = CType(resources.GetObject("btnCopyARV.Image"), System.Drawing.Image)
        Me.btnCopyARV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyARV.Location = New System.Drawing.Point(384, 16)
        Me.btnCopyARV.Name = "btnCopyARV"
        Me.btnCopyARV.Size = New System.Drawing.Size(220, 23)
        Me.btnCopyARV.TabIndex = 136
        Me.btnCopyARV.Text = "Vorgabe-Arbeitsverfahren übernehmen"
        Me.btnCopyARV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopyARV.UseVisualStyleBackColor = False
        '
        'btnSaveARasVorg
        '
        Me.btnSaveARasVorg.AccessibleDescription = ""
        Me.btnSaveARasVorg.AccessibleName = ""
        Me.btnSaveARasVorg.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveARasVorg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveARasVorg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveARasVorg.Image = CType(resources.GetObject("btnSaveARasVorg.Image"), System.Drawing.Image)
        Me.btnSaveARasVorg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveARasVorg.Location = New System.Drawing.Point(718, 16)
        Me.btnSaveARasVorg.Name = "btnSaveARasVorg"
        Me.btnSaveARasVorg.Size = New System.Drawing.Size(235, 23)
        Me.btnSaveARasVorg.TabIndex = 124
        Me.btnSaveARasVorg.Tag = ""
        Me.btnSaveARasVorg.Text = "  &Arbeitsverfahren in Vorgabe-Datei ablegen"
        Me.btnSaveARasVorg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveARasVorg.UseVisualStyleBackColor = False
        '
        'lblSel
        '
        Me.lblSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSel.Location = New System.Drawing.Point(14, 16)
        Me.lblSel.Name = "lblSel"
        Me.lblSel.Size = New System.Drawing.Size(144, 23)
        Me.lblSel.TabIndex = 91
        Me.lblSel.Text = "Auswahl Arbeitsverfahren:"
        Me.lblSel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbArbVerf
        '
        'Appearance9
        '
        Appearance9.BackColorDisabled = System.Drawing.Color.White
        Appearance9.BackColorDisabled2 = System.Drawing.Color.White
        Appearance9.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.ucbArbVerf.Appearance = Appearance9
        Me.ucbArbVerf.CheckedListSettings.CheckStateMember = ""
        'Appearance7
        '
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BackColorDisabled = System.Drawing.Color.White
        Appearance7.BackColorDisabled2 = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance7.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbArbVerf.DisplayLayout.Appearance = Appearance7
        'UltraGridBand29
        '
        UltraGridBand29.ColHeaderLines = 2
        'UltraGridColumn8211
        '
        UltraGridColumn8211.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8211.Header.VisiblePosition = 0
        UltraGridColumn8211.Width = 74
        'UltraGridColumn8311
        '
        UltraGridColumn8311.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8311.Header.VisiblePosition = 1
        UltraGridColumn8311.Width = 79
        'UltraGridColumn8411
        '
        UltraGridColumn8411.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8411.Header.VisiblePosition = 2
        UltraGridColumn8411.Width = 177
        'UltraGridColumn8511
        '
        UltraGridColumn8511.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8511.Header.VisiblePosition = 3
        'UltraGridColumn8611
        '
        UltraGridColumn8611.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8611.Header.VisiblePosition = 4
        UltraGridColumn8611.Hidden = True
        'UltraGridColumn8711
        '
        UltraGridColumn8711.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8711.Header.VisiblePosition = 5
        UltraGridColumn8711.Width = 160
        UltraGridBand29.Columns.AddRange(New Object() {UltraGridColumn8211, UltraGridColumn8311, UltraGridColumn8411, UltraGridColumn8511, UltraGridColumn8611, UltraGridColumn8711})
        Me.ucbArbVerf.DisplayLayout.BandsSerializer.Add(UltraGridBand29)
        Me.ucbArbVerf.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbArbVerf.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        'Appearance10
        '
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbArbVerf.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbArbVerf.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.ucbArbVerf.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        'Appearance73
        '
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance73.BackColor2 = System.Drawing.SystemColors.Control
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbArbVerf.DisplayLayout.GroupByBox.PromptAppearance = Appearance73
        Me.ucbArbVerf.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbArbVerf.DisplayLayout.MaxRowScrollRegions = 1
        'Appearance12
        '
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbArbVerf.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        'Appearance13
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbArbVerf.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.ucbArbVerf.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbArbVerf.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        'Appearance14
        '
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ucbArbVerf.DisplayLayout.Override.CardAreaAppearance = Appearance14
        'Appearance15
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbArbVerf.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ucbArbVerf.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbArbVerf.DisplayLayout.Override.CellPadding = 0
        'Appearance16
        '
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbArbVerf.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance17.TextHAlignAsString = "Left"
        Me.ucbArbVerf.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.ucbArbVerf.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbArbVerf.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        'Appearance18
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ucbArbVerf.DisplayLayout.Override.RowAppearance = Appearance18
        Me.ucbArbVerf.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        'Appearance20
        '
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbArbVerf.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.ucbArbVerf.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbArbVerf.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbArbVerf.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbArbVerf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbArbVerf.Location = New System.Drawing.Point(159, 16)
        Me.ucbArbVerf.Name = "ucbArbVerf"
        Me.ucbArbVerf.Size = New System.Drawing.Size(211, 23)
        Me.ucbArbVerf.SyncWithCurrencyManager = True
        Me.ucbArbVerf.TabIndex = 92
        '
        'uddLohnStd
        '
        'Appearance21
        '
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.uddLohnStd.DisplayLayout.Appearance = Appearance21
        Me.uddLohnStd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uddLohnStd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddLohnStd.Location = New System.Drawing.Point(377, 53)
        Me.uddLohnStd.Name = "uddLohnStd"
        Me.uddLohnStd.Size = New System.Drawing.Size(224, 152)
        Me.uddLohnStd.TabIndex = 191
        Me.uddLohnStd.Visible = False
        '
        'grpEST
        '
        Me.grpEST.Controls.Add(Me.grpSeilZu)
        Me.grpEST.Controls.Add(Me.btnStkEST)
        Me.grpEST.Controls.Add(Me.grpSach)
        Me.grpEST.Controls.Add(Me.GroupBox3)
        Me.grpEST.Controls.Add(Me.grpZusatz)
        Me.grpEST.Controls.Add(Me.grpZuAb)
        Me.grpEST.Controls.Add(Me.grpTarif)
        Me.grpEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpEST.Location = New System.Drawing.Point(995, 262)
        Me.grpEST.Name = "grpEST"
        Me.grpEST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpEST.Size = New System.Drawing.Size(643, 250)
        Me.grpEST.TabIndex = 187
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
        Me.grpSeilZu.Controls.Add(Me.btnSeilZuB)
        Me.grpSeilZu.Controls.Add(Me.lblMSm)
        Me.grpSeilZu.Controls.Add(Me.btnAufarbVerm)
        Me.grpSeilZu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSeilZu.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpSeilZu.Location = New System.Drawing.Point(230, 153)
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
        Me.nudMSp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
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
    End Sub

#End Region

End Class
