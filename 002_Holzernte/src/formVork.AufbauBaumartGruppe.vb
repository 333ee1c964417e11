Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Math
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("M2BHD ", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKollektiv")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHD_cmmR")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Anzahl")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AstfreieSL_m")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM2MessHoehe", -1)
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MessHoehe_m")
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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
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
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM2BHDRund", -1)
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDAbrundenID", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDRunden")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Korrektur")
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM2Verteilungskurven", -1)
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mBHD")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kurve")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDVonBis")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Breite")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDVon")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BHDBis")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DefM2Verteilungsbreite", -1)
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VerteilungsbreiteID", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verteilungsbreite")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()

        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 2
        UltraGridColumn19.Hidden = True
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn20.CellAppearance = Appearance7
        UltraGridColumn20.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn20.DefaultCellValue = "0"
        UltraGridColumn20.Header.VisiblePosition = 4
        UltraGridColumn20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn20.MaskInput = "nnnnn"
        UltraGridColumn20.NullText = "0"
        UltraGridColumn20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn20.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn20.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn20.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(59, 0)
        UltraGridColumn20.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn20.RowLayoutColumnInfo.SpanY = 2
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn21.CellAppearance = Appearance8
        UltraGridColumn21.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn21.DefaultCellValue = "0"
        UltraGridColumn21.Header.VisiblePosition = 5
        UltraGridColumn21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn21.MaskInput = "nnnnnnn"
        UltraGridColumn21.NullText = "0"
        UltraGridColumn21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(53, 0)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 2
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn22.CellAppearance = Appearance9
        UltraGridColumn22.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn22.DefaultCellValue = "0"
        UltraGridColumn22.Header.VisiblePosition = 3
        UltraGridColumn22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn22.MaskInput = "n,nnn.nn"
        UltraGridColumn22.NullText = "0"
        UltraGridColumn22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(79, 0)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22})
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ugrBHDVert.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.TextHAlignAsString = "Left"
        Me.ugrBHDVert.DisplayLayout.CaptionAppearance = Appearance47
        Me.ugrBHDVert.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.BorderColor = System.Drawing.Color.Gray
        Appearance48.ForeColor = System.Drawing.Color.Blue
        Appearance48.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrBHDVert.DisplayLayout.Override.ActiveRowAppearance = Appearance48
        Me.ugrBHDVert.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrBHDVert.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrBHDVert.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrBHDVert.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Me.ugrBHDVert.DisplayLayout.Override.CardAreaAppearance = Appearance49
        Appearance50.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrBHDVert.DisplayLayout.Override.CellAppearance = Appearance50
        Me.ugrBHDVert.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.ugrBHDVert.DisplayLayout.Override.RowAppearance = Appearance51
        Me.ugrBHDVert.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrBHDVert.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance52.BackColor = System.Drawing.SystemColors.Info
        Appearance52.ForeColor = System.Drawing.Color.Black
        Me.ugrBHDVert.DisplayLayout.Override.TemplateAddRowAppearance = Appearance52
        Me.ugrBHDVert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrBHDVert.Location = New System.Drawing.Point(8, 16)
        Me.ugrBHDVert.Name = "ugrBHDVert"
        Me.ugrBHDVert.Size = New System.Drawing.Size(238, 240)
        Me.ugrBHDVert.TabIndex = 23
        Me.ugrBHDVert.Text = "BHD-Verteilungsbreite:"
        Me.ugrBHDVert.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grpBA
        '
        Me.grpBA.Controls.Add(Me.lblKollv)
        Me.grpBA.Controls.Add(Me.lblKolltext)
        Me.grpBA.Controls.Add(Me.lblBaumart)
        Me.grpBA.Controls.Add(Me.nudMHoehe)
        Me.grpBA.Controls.Add(Me.nudSchaftl)
        Me.grpBA.Controls.Add(Me.lblMHoehe)
        Me.grpBA.Controls.Add(Me.ucbMessh)
        Me.grpBA.Controls.Add(Me.grpvorb)
        Me.grpBA.Controls.Add(Me.lblBHDrund)
        Me.grpBA.Controls.Add(Me.ucbBHDRund)
        Me.grpBA.Controls.Add(Me.grpMess)
        Me.grpBA.Controls.Add(Me.ucbEHSchaft)
        Me.grpBA.Controls.Add(Me.ucbSchaetz)
        Me.grpBA.Controls.Add(Me.ucbHoeheart)
        Me.grpBA.Controls.Add(Me.ucbHoehest)
        Me.grpBA.Controls.Add(Me.ucbFormigkeit)
        Me.grpBA.Controls.Add(Me.lblSchaft)
        Me.grpBA.Controls.Add(Me.lblFormigkeit)
        Me.grpBA.Controls.Add(Me.lblHoehe)
        Me.grpBA.Controls.Add(Me.lblSchatz)
        Me.grpBA.Controls.Add(Me.lblKoll)
        Me.grpBA.Controls.Add(Me.lblBA)
        Me.grpBA.Controls.Add(Me.lblMessh)
        Me.grpBA.Controls.Add(Me.grpSchaetz)
        Me.grpBA.Controls.Add(Me.ucbBA)
        Me.grpBA.Controls.Add(Me.ucbKoll)
        Me.grpBA.Location = New System.Drawing.Point(10, 243)
        Me.grpBA.Name = "grpBA"
        Me.grpBA.Size = New System.Drawing.Size(480, 264)
        Me.grpBA.TabIndex = 61
        Me.grpBA.TabStop = False
        '
        'lblKollv
        '
        Me.lblKollv.BackColor = System.Drawing.Color.White
        Me.lblKollv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKollv.Enabled = False
        Me.lblKollv.ForeColor = System.Drawing.Color.Black
        Me.lblKollv.Location = New System.Drawing.Point(256, 16)
        Me.lblKollv.Name = "lblKollv"
        Me.lblKollv.Size = New System.Drawing.Size(68, 22)
        Me.lblKollv.TabIndex = 137
        Me.lblKollv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKolltext
        '
        Me.lblKolltext.BackColor = System.Drawing.Color.White
        Me.lblKolltext.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKolltext.Enabled = False
        Me.lblKolltext.ForeColor = System.Drawing.Color.Black
        Me.lblKolltext.Location = New System.Drawing.Point(330, 16)
        Me.lblKolltext.Name = "lblKolltext"
        Me.lblKolltext.Size = New System.Drawing.Size(142, 22)
        Me.lblKolltext.TabIndex = 146
        Me.lblKolltext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaumart
        '
        Me.lblBaumart.BackColor = System.Drawing.Color.White
        Me.lblBaumart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBaumart.Enabled = False
        Me.lblBaumart.ForeColor = System.Drawing.Color.Black
        Me.lblBaumart.Location = New System.Drawing.Point(80, 16)
        Me.lblBaumart.Name = "lblBaumart"
        Me.lblBaumart.Size = New System.Drawing.Size(110, 22)
        Me.lblBaumart.TabIndex = 136
        Me.lblBaumart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudMHoehe
        '
        Me.nudMHoehe.DecimalPlaces = 2
        Me.nudMHoehe.Location = New System.Drawing.Point(272, 91)
        Me.nudMHoehe.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.nudMHoehe.Name = "nudMHoehe"
        Me.nudMHoehe.Size = New System.Drawing.Size(64, 20)
        Me.nudMHoehe.TabIndex = 8
        Me.nudMHoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMHoehe.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'nudSchaftl
        '
        Me.nudSchaftl.DecimalPlaces = 2
        Me.nudSchaftl.Location = New System.Drawing.Point(104, 116)
        Me.nudSchaftl.Name = "nudSchaftl"
        Me.nudSchaftl.Size = New System.Drawing.Size(56, 20)
        Me.nudSchaftl.TabIndex = 6
        Me.nudSchaftl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMHoehe
        '
        Me.lblMHoehe.Location = New System.Drawing.Point(208, 88)
        Me.lblMHoehe.Name = "lblMHoehe"
        Me.lblMHoehe.Size = New System.Drawing.Size(64, 24)
        Me.lblMHoehe.TabIndex = 140
        Me.lblMHoehe.Text = "mittl. Höhe :"
        Me.lblMHoehe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbMessh
        '
        Appearance53.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbMessh.Appearance = Appearance53
        Me.ucbMessh.CheckedListSettings.CheckStateMember = ""
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance54.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbMessh.DisplayLayout.Appearance = Appearance54
        UltraGridBand2.ColHeaderLines = 3
        Appearance55.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance55
        UltraGridColumn23.DefaultCellValue = "0"
        UltraGridColumn23.Format = ""
        Appearance56.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance56
        UltraGridColumn23.Header.Caption = "Mess-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hoehe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " m"
        UltraGridColumn23.Header.VisiblePosition = 0
        UltraGridColumn23.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn23})
        Me.ucbMessh.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucbMessh.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbMessh.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbMessh.DisplayLayout.GroupByBox.Appearance = Appearance57
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbMessh.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance58
        Me.ucbMessh.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance59.BackColor2 = System.Drawing.SystemColors.Control
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbMessh.DisplayLayout.GroupByBox.PromptAppearance = Appearance59
        Me.ucbMessh.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbMessh.DisplayLayout.MaxRowScrollRegions = 1
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbMessh.DisplayLayout.Override.ActiveCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Highlight
        Appearance61.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbMessh.DisplayLayout.Override.ActiveRowAppearance = Appearance61
        Me.ucbMessh.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbMessh.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Me.ucbMessh.DisplayLayout.Override.CardAreaAppearance = Appearance62
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbMessh.DisplayLayout.Override.CellAppearance = Appearance63
        Me.ucbMessh.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbMessh.DisplayLayout.Override.CellPadding = 0
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbMessh.DisplayLayout.Override.GroupByRowAppearance = Appearance64
        Appearance65.TextHAlignAsString = "Left"
        Me.ucbMessh.DisplayLayout.Override.HeaderAppearance = Appearance65
        Me.ucbMessh.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbMessh.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.ucbMessh.DisplayLayout.Override.RowAppearance = Appearance66
        Me.ucbMessh.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbMessh.DisplayLayout.Override.TemplateAddRowAppearance = Appearance67
        Me.ucbMessh.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbMessh.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbMessh.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbMessh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbMessh.Location = New System.Drawing.Point(408, 65)
        Me.ucbMessh.Name = "ucbMessh"
        Me.ucbMessh.Size = New System.Drawing.Size(64, 23)
        Me.ucbMessh.SyncWithCurrencyManager = True
        Me.ucbMessh.TabIndex = 12
        '
        'grpvorb
        '
        Me.grpvorb.Controls.Add(Me.btnAnlegen)
        Me.grpvorb.Controls.Add(Me.ucbeStufenbr)
        Me.grpvorb.Controls.Add(Me.lblstufe)
        Me.grpvorb.Controls.Add(Me.ucbeBHDbis)
        Me.grpvorb.Controls.Add(Me.ucbeBHDvon)
        Me.grpvorb.Controls.Add(Me.lblvon)
        Me.grpvorb.Controls.Add(Me.lblbis)
        Me.grpvorb.Location = New System.Drawing.Point(8, 200)
        Me.grpvorb.Name = "grpvorb"
        Me.grpvorb.Size = New System.Drawing.Size(328, 56)
        Me.grpvorb.TabIndex = 138
        Me.grpvorb.TabStop = False
        Me.grpvorb.Text = "BHD-Vorbelegung :"
        '
        'btnAnlegen
        '
        Me.btnAnlegen.AccessibleDescription = ""
        Me.btnAnlegen.AccessibleName = ""
        Me.btnAnlegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnlegen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnlegen.Location = New System.Drawing.Point(256, 24)
        Me.btnAnlegen.Name = "btnAnlegen"
        Me.btnAnlegen.Size = New System.Drawing.Size(64, 24)
        Me.btnAnlegen.TabIndex = 19
        Me.btnAnlegen.Tag = ""
        Me.btnAnlegen.Text = "&anlegen"
        '
        'ucbeStufenbr
        '
        Appearance68.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeStufenbr.Appearance = Appearance68
        Me.ucbeStufenbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem1.DisplayText = ""
        ValueListItem2.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem2.DisplayText = ""
        ValueListItem3.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem3.DisplayText = ""
        Me.ucbeStufenbr.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.ucbeStufenbr.Location = New System.Drawing.Point(184, 27)
        Me.ucbeStufenbr.Name = "ucbeStufenbr"
        Me.ucbeStufenbr.NullText = "nothing"
        Me.ucbeStufenbr.Size = New System.Drawing.Size(56, 21)
        Me.ucbeStufenbr.TabIndex = 18
        Me.ucbeStufenbr.Text = "0"
        '
        'lblstufe
        '
        Me.lblstufe.Location = New System.Drawing.Point(160, 8)
        Me.lblstufe.Name = "lblstufe"
        Me.lblstufe.Size = New System.Drawing.Size(104, 24)
        Me.lblstufe.TabIndex = 134
        Me.lblstufe.Text = "Stufenbreite (cm) :"
        Me.lblstufe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucbeBHDbis
        '
        Appearance69.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeBHDbis.Appearance = Appearance69
        Me.ucbeBHDbis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem4.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem5.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem46.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem47.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem48.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem49.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem50.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem51.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem52.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem53.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem54.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        ValueListItem55.DataValue = New Decimal(New Integer() {26, 0, 0, 0})
        ValueListItem56.DataValue = New Decimal(New Integer() {27, 0, 0, 0})
        ValueListItem57.DataValue = New Decimal(New Integer() {28, 0, 0, 0})
        ValueListItem58.DataValue = New Decimal(New Integer() {29, 0, 0, 0})
        ValueListItem59.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem60.DataValue = New Decimal(New Integer() {31, 0, 0, 0})
        ValueListItem61.DataValue = New Decimal(New Integer() {32, 0, 0, 0})
        ValueListItem62.DataValue = New Decimal(New Integer() {33, 0, 0, 0})
        ValueListItem63.DataValue = New Decimal(New Integer() {34, 0, 0, 0})
        ValueListItem64.DataValue = New Decimal(New Integer() {35, 0, 0, 0})
        ValueListItem65.DataValue = New Decimal(New Integer() {36, 0, 0, 0})
        ValueListItem66.DataValue = New Decimal(New Integer() {37, 0, 0, 0})
        ValueListItem67.DataValue = New Decimal(New Integer() {38, 0, 0, 0})
        ValueListItem68.DataValue = New Decimal(New Integer() {39, 0, 0, 0})
        ValueListItem69.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem70.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem71.DataValue = New Decimal(New Integer() {41, 0, 0, 0})
        ValueListItem72.DataValue = New Decimal(New Integer() {42, 0, 0, 0})
        ValueListItem73.DataValue = New Decimal(New Integer() {43, 0, 0, 0})
        ValueListItem74.DataValue = New Decimal(New Integer() {44, 0, 0, 0})
        ValueListItem75.DataValue = New Decimal(New Integer() {45, 0, 0, 0})
        ValueListItem76.DataValue = New Decimal(New Integer() {46, 0, 0, 0})
        ValueListItem77.DataValue = New Decimal(New Integer() {47, 0, 0, 0})
        ValueListItem78.DataValue = New Decimal(New Integer() {48, 0, 0, 0})
        ValueListItem79.DataValue = New Decimal(New Integer() {49, 0, 0, 0})
        ValueListItem80.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ucbeBHDbis.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem51, ValueListItem52, ValueListItem53, ValueListItem54, ValueListItem55, ValueListItem56, ValueListItem57, ValueListItem58, ValueListItem59, ValueListItem60, ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64, ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68, ValueListItem69, ValueListItem71, ValueListItem72, ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79, ValueListItem80})
        Me.ucbeBHDbis.Location = New System.Drawing.Point(112, 27)
        Me.ucbeBHDbis.Name = "ucbeBHDbis"
        Me.ucbeBHDbis.NullText = "0"
        Me.ucbeBHDbis.Size = New System.Drawing.Size(48, 21)
        Me.ucbeBHDbis.TabIndex = 17
        Me.ucbeBHDbis.Text = "0"
        '
        'ucbeBHDvon
        '
        Me.ucbeBHDvon.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance70.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbeBHDvon.Appearance = Appearance70
        Me.ucbeBHDvon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem81.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem82.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem83.DataValue = New Decimal(New Integer() {85, 0, 0, 65536})
        ValueListItem84.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem85.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem86.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem87.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem88.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem89.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem90.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem91.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem92.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem93.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem94.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem95.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem96.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem97.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem98.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem99.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem100.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ucbeBHDvon.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem81, ValueListItem82, ValueListItem83, ValueListItem84, ValueListItem85, ValueListItem86, ValueListItem87, ValueListItem88, ValueListItem89, ValueListItem90, ValueListItem91, ValueListItem92, ValueListItem93, ValueListItem94, ValueListItem95, ValueListItem96, ValueListItem97, ValueListItem98, ValueListItem99, ValueListItem100})
        Me.ucbeBHDvon.Location = New System.Drawing.Point(37, 27)
        Me.ucbeBHDvon.Name = "ucbeBHDvon"
        Me.ucbeBHDvon.NullText = "0"
        Me.ucbeBHDvon.Size = New System.Drawing.Size(46, 21)
        Me.ucbeBHDvon.TabIndex = 16
        Me.ucbeBHDvon.Text = "0"
        '
        'lblvon
        '
        Me.lblvon.Location = New System.Drawing.Point(8, 24)
        Me.lblvon.Name = "lblvon"
        Me.lblvon.Size = New System.Drawing.Size(32, 24)
        Me.lblvon.TabIndex = 56
        Me.lblvon.Text = "von :"
        Me.lblvon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblbis
        '
        Me.lblbis.Location = New System.Drawing.Point(74, 24)
        Me.lblbis.Name = "lblbis"
        Me.lblbis.Size = New System.Drawing.Size(32, 24)
        Me.lblbis.TabIndex = 58
        Me.lblbis.Text = "bis :"
        Me.lblbis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBHDrund
        '
        Me.lblBHDrund.Location = New System.Drawing.Point(288, 42)
        Me.lblBHDrund.Name = "lblBHDrund"
        Me.lblBHDrund.Size = New System.Drawing.Size(52, 20)
        Me.lblBHDrund.TabIndex = 55
        Me.lblBHDrund.Text = "BHD ist :"
        Me.lblBHDrund.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucbBHDRund
        '
        Appearance71.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBHDRund.Appearance = Appearance71
        Me.ucbBHDRund.CheckedListSettings.CheckStateMember = ""
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance87.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBHDRund.DisplayLayout.Appearance = Appearance87
        UltraGridColumn24.Header.VisiblePosition = 0
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 1
        UltraGridColumn25.Width = 131
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.Width = 72
        UltraGridColumn27.Header.VisiblePosition = 3
        UltraGridColumn27.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27})
        Me.ucbBHDRund.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucbBHDRund.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbBHDRund.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBHDRund.DisplayLayout.GroupByBox.Appearance = Appearance88
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBHDRund.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance89
        Me.ucbBHDRund.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance90.BackColor2 = System.Drawing.SystemColors.Control
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbBHDRund.DisplayLayout.GroupByBox.PromptAppearance = Appearance90
        Me.ucbBHDRund.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbBHDRund.DisplayLayout.MaxRowScrollRegions = 1
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbBHDRund.DisplayLayout.Override.ActiveCellAppearance = Appearance91
        Appearance92.BackColor = System.Drawing.SystemColors.Highlight
        Appearance92.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbBHDRund.DisplayLayout.Override.ActiveRowAppearance = Appearance92
        Me.ucbBHDRund.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbBHDRund.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Me.ucbBHDRund.DisplayLayout.Override.CardAreaAppearance = Appearance93
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Appearance94.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbBHDRund.DisplayLayout.Override.CellAppearance = Appearance94
        Me.ucbBHDRund.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbBHDRund.DisplayLayout.Override.CellPadding = 0
        Appearance95.BackColor = System.Drawing.SystemColors.Control
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbBHDRund.DisplayLayout.Override.GroupByRowAppearance = Appearance95
        Appearance96.TextHAlignAsString = "Left"
        Me.ucbBHDRund.DisplayLayout.Override.HeaderAppearance = Appearance96
        Me.ucbBHDRund.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbBHDRund.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.ucbBHDRund.DisplayLayout.Override.RowAppearance = Appearance97
        Me.ucbBHDRund.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbBHDRund.DisplayLayout.Override.TemplateAddRowAppearance = Appearance98
        Me.ucbBHDRund.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbBHDRund.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbBHDRund.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbBHDRund.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbBHDRund.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbBHDRund.Location = New System.Drawing.Point(344, 40)
        Me.ucbBHDRund.Name = "ucbBHDRund"
        Me.ucbBHDRund.Size = New System.Drawing.Size(128, 23)
        Me.ucbBHDRund.SyncWithCurrencyManager = True
        Me.ucbBHDRund.TabIndex = 11
        '
        'grpMess
        '
        Me.grpMess.Controls.Add(Me.lblBHDvon)
        Me.grpMess.Controls.Add(Me.lblBHDbis)
        Me.grpMess.Controls.Add(Me.nudmBHD)
        Me.grpMess.Controls.Add(Me.ucbBHDBer)
        Me.grpMess.Controls.Add(Me.lblBHDBereich)
        Me.grpMess.Controls.Add(Me.ucbVertbreit)
        Me.grpMess.Controls.Add(Me.lblBHDVert)
        Me.grpMess.Controls.Add(Me.lblmitBHD)
        Me.grpMess.Location = New System.Drawing.Point(344, 88)
        Me.grpMess.Name = "grpMess"
        Me.grpMess.Size = New System.Drawing.Size(128, 168)
        Me.grpMess.TabIndex = 53
        Me.grpMess.TabStop = False
        '
        'lblBHDvon
        '
        Me.lblBHDvon.BackColor = System.Drawing.Color.White
        Me.lblBHDvon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBHDvon.Enabled = False
        Me.lblBHDvon.ForeColor = System.Drawing.Color.Black
        Me.lblBHDvon.Location = New System.Drawing.Point(8, 144)
        Me.lblBHDvon.Name = "lblBHDvon"
        Me.lblBHDvon.Size = New System.Drawing.Size(40, 20)
        Me.lblBHDvon.TabIndex = 139
        Me.lblBHDvon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBHDvon.Visible = False
        '
        'lblBHDbis
        '
        Me.lblBHDbis.BackColor = System.Drawing.Color.White
        Me.lblBHDbis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBHDbis.Enabled = False
        Me.lblBHDbis.ForeColor = System.Drawing.Color.Black
        Me.lblBHDbis.Location = New System.Drawing.Point(72, 144)
        Me.lblBHDbis.Name = "lblBHDbis"
        Me.lblBHDbis.Size = New System.Drawing.Size(48, 20)
        Me.lblBHDbis.TabIndex = 138
        Me.lblBHDbis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBHDbis.Visible = False
        '
        'nudmBHD
        '
        Me.nudmBHD.Location = New System.Drawing.Point(48, 30)
        Me.nudmBHD.Name = "nudmBHD"
        Me.nudmBHD.Size = New System.Drawing.Size(72, 20)
        Me.nudmBHD.TabIndex = 13
        Me.nudmBHD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudmBHD.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ucbBHDBer
        '
        Appearance99.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbBHDBer.Appearance = Appearance99
        Me.ucbBHDBer.CheckedListSettings.CheckStateMember = ""
        Me.ucbBHDBer.Cursor = System.Windows.Forms.Cursors.Default
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Me.ucbBHDBer.DisplayLayout.Appearance = Appearance101
        UltraGridColumn28.Header.VisiblePosition = 0
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.Header.VisiblePosition = 1
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 2
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.Header.VisiblePosition = 3
        UltraGridColumn32.Header.VisiblePosition = 4
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.Header.VisiblePosition = 5
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.Header.VisiblePosition = 6
        UltraGridColumn34.Hidden = True
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34})
        Me.ucbBHDBer.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ucbBHDBer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbBHDBer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ucbBHDBer.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbBHDBer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbBHDBer.Location = New System.Drawing.Point(8, 136)
        Me.ucbBHDBer.Name = "ucbBHDBer"
        Me.ucbBHDBer.Size = New System.Drawing.Size(112, 23)
        Me.ucbBHDBer.SyncWithCurrencyManager = True
        Me.ucbBHDBer.TabIndex = 15
        '
        'lblBHDBereich
        '
        Me.lblBHDBereich.Location = New System.Drawing.Point(8, 112)
        Me.lblBHDBereich.Name = "lblBHDBereich"
        Me.lblBHDBereich.Size = New System.Drawing.Size(112, 22)
        Me.lblBHDBereich.TabIndex = 31
        Me.lblBHDBereich.Text = "BHD-Bereich :"
        Me.lblBHDBereich.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbVertbreit
        '
        Appearance102.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbVertbreit.Appearance = Appearance102
        Me.ucbVertbreit.CheckedListSettings.CheckStateMember = ""
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance103.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbVertbreit.DisplayLayout.Appearance = Appearance103
        UltraGridColumn35.Header.VisiblePosition = 0
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Header.VisiblePosition = 1
        UltraGridColumn36.Width = 170
        UltraGridColumn37.Header.VisiblePosition = 2
        UltraGridColumn37.Width = 64
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn35, UltraGridColumn36, UltraGridColumn37})
        Me.ucbVertbreit.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ucbVertbreit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbVertbreit.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbVertbreit.DisplayLayout.GroupByBox.Appearance = Appearance104
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbVertbreit.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance105
        Me.ucbVertbreit.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance106.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance106.BackColor2 = System.Drawing.SystemColors.Control
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance106.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbVertbreit.DisplayLayout.GroupByBox.PromptAppearance = Appearance106
        Me.ucbVertbreit.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbVertbreit.DisplayLayout.MaxRowScrollRegions = 1
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbVertbreit.DisplayLayout.Override.ActiveCellAppearance = Appearance107
        Appearance108.BackColor = System.Drawing.SystemColors.Highlight
        Appearance108.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbVertbreit.DisplayLayout.Override.ActiveRowAppearance = Appearance108
        Me.ucbVertbreit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbVertbreit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Me.ucbVertbreit.DisplayLayout.Override.CardAreaAppearance = Appearance109
    End Sub

End Class
