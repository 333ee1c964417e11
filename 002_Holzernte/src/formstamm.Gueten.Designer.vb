Imports libHESchaft
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports Microsoft.Office.Interop


Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(formstamm))
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Forstamt", -1)
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStaat", -1, "uddStaat")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBL", -1, "uddBL")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDForstamt")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def1ForstBetrieb")
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1ForstBetrieb", 0)
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FB_Name")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DT_Bezeichnung")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BH_Name")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1BaZuordnung", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBa")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baumart")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem73 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem74 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem75 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem76 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem77 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem78 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem79 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem80 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem81 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem82 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem83 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem84 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem85 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem86 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem87 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem88 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem89 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem90 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem91 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem92 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem93 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem53 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem55 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem60 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem61 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem62 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem63 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem64 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem65 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem66 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem67 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem68 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem69 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem70 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem71 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem72 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem94 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem95 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem96 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem97 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem98 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Def1Gueteklassen", -1)
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGuete")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Guete")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHKSSO")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("minBHD")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Def")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGQual")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem99 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem100 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem101 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem102 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem103 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem104 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem105 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem106 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem107 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem108 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem109 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem110 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem111 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem112 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem113 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem114 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem115 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem116 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem117 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem118 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem119 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem


        UltraGridColumn32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn32.Header.VisiblePosition = 0
        UltraGridColumn32.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn32.Width = 85
        UltraGridColumn33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn33.Header.Caption = "Staat"
        UltraGridColumn33.Header.VisiblePosition = 1
        UltraGridColumn33.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn33.Width = 200
        UltraGridColumn34.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn34.Header.Caption = "Bundesland"
        UltraGridColumn34.Header.VisiblePosition = 2
        UltraGridColumn34.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn34.Width = 169
        UltraGridColumn35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn35.Header.VisiblePosition = 3
        UltraGridColumn35.Width = 108
        UltraGridColumn36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn36.Header.VisiblePosition = 4
        UltraGridColumn36.Width = 320
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn37.Header.VisiblePosition = 5
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37})
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn38.Header.VisiblePosition = 0
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn39.Header.VisiblePosition = 1
        UltraGridColumn39.Width = 66
        UltraGridColumn40.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn40.Header.VisiblePosition = 2
        UltraGridColumn40.Width = 200
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn41.Header.VisiblePosition = 3
        UltraGridColumn42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn42.Header.VisiblePosition = 4
        UltraGridColumn42.Width = 108
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42})
        Me.ugrForst.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.ugrForst.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.TextHAlignAsString = "Left"
        Me.ugrForst.DisplayLayout.CaptionAppearance = Appearance49
        Me.ugrForst.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance50.ForeColorDisabled = System.Drawing.Color.White
        Me.ugrForst.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance51.BorderColor = System.Drawing.Color.Gray
        Appearance51.ForeColor = System.Drawing.Color.Blue
        Appearance51.ForeColorDisabled = System.Drawing.Color.Gray
        Me.ugrForst.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.ugrForst.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrForst.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrForst.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrForst.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Me.ugrForst.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ugrForst.DisplayLayout.Override.CellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrForst.DisplayLayout.Override.DataErrorRowAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrForst.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance55
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.ugrForst.DisplayLayout.Override.RowAppearance = Appearance56
        Appearance58.BackColor = System.Drawing.SystemColors.Highlight
        Appearance58.ForeColor = System.Drawing.SystemColors.HighlightText
        Appearance58.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ugrForst.DisplayLayout.Override.SelectedCellAppearance = Appearance58
        Appearance57.BackColor = System.Drawing.SystemColors.Info
        Appearance57.ForeColor = System.Drawing.Color.Blue
        Me.ugrForst.DisplayLayout.Override.SelectedRowAppearance = Appearance57
        Me.ugrForst.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrForst.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance30.BackColor = System.Drawing.SystemColors.Info
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.ugrForst.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.ugrForst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ugrForst.Location = New System.Drawing.Point(8, 3)
        Me.ugrForst.Name = "ugrForst"
        Me.ugrForst.Size = New System.Drawing.Size(955, 572)
        Me.ugrForst.TabIndex = 31
        Me.ugrForst.Text = "Forstämter und Betriebe"
        Me.ugrForst.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbpgbasgut.Controls.Add(Me.btnExceltbpgbasgut)
        Me.tbpgbasgut.Controls.Add(Me.btnPrinttbpgbasgut)
        Me.tbpgbasgut.Controls.Add(Me.btnchoosetbpgbasgut)
        Me.tbpgbasgut.Controls.Add(Me.btnworktbpgBasGtu)
        Me.tbpgbasgut.Controls.Add(Me.uddGutBa)
        Me.tbpgbasgut.Controls.Add(Me.grpGutVor)
        Me.tbpgbasgut.Controls.Add(Me.btnNewtbpgbasgut)
        Me.tbpgbasgut.Controls.Add(Me.btnSavetbpgbasgut)
        Me.tbpgbasgut.Controls.Add(Me.btnDeltbpgbasgut)
        Me.tbpgbasgut.Controls.Add(Me.uddGutGuete)
        Me.tbpgbasgut.Controls.Add(Me.uddGutQual)
        Me.tbpgbasgut.Controls.Add(Me.ugrGute)
        Me.tbpgbasgut.Location = New System.Drawing.Point(4, 22)
        Me.tbpgbasgut.Name = "tbpgbasgut"
        Me.tbpgbasgut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbpgbasgut.Size = New System.Drawing.Size(1276, 628)
        Me.tbpgbasgut.TabIndex = 3
        Me.tbpgbasgut.Text = "Güten"
        Me.tbpgbasgut.UseVisualStyleBackColor = True
        '
        'btnExceltbpgbasgut
        '
        Me.btnExceltbpgbasgut.Image = CType(resources.GetObject("btnExceltbpgbasgut.Image"), System.Drawing.Image)
        Me.btnExceltbpgbasgut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExceltbpgbasgut.Location = New System.Drawing.Point(798, 592)
        Me.btnExceltbpgbasgut.Name = "btnExceltbpgbasgut"
        Me.btnExceltbpgbasgut.Size = New System.Drawing.Size(92, 24)
        Me.btnExceltbpgbasgut.TabIndex = 37
        Me.btnExceltbpgbasgut.Text = "Excel Export"
        Me.btnExceltbpgbasgut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrinttbpgbasgut
        '
        Me.btnPrinttbpgbasgut.Image = CType(resources.GetObject("btnPrinttbpgbasgut.Image"), System.Drawing.Image)
        Me.btnPrinttbpgbasgut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrinttbpgbasgut.Location = New System.Drawing.Point(896, 592)
        Me.btnPrinttbpgbasgut.Name = "btnPrinttbpgbasgut"
        Me.btnPrinttbpgbasgut.Size = New System.Drawing.Size(88, 24)
        Me.btnPrinttbpgbasgut.TabIndex = 38
        Me.btnPrinttbpgbasgut.Text = "drucken"
        '
        'btnchoosetbpgbasgut
        '
        Me.btnchoosetbpgbasgut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchoosetbpgbasgut.Image = CType(resources.GetObject("btnchoosetbpgbasgut.Image"), System.Drawing.Image)
        Me.btnchoosetbpgbasgut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnchoosetbpgbasgut.Location = New System.Drawing.Point(464, 592)
        Me.btnchoosetbpgbasgut.Name = "btnchoosetbpgbasgut"
        Me.btnchoosetbpgbasgut.Size = New System.Drawing.Size(88, 24)
        Me.btnchoosetbpgbasgut.TabIndex = 32
        Me.btnchoosetbpgbasgut.Text = "   &Auswahl  "
        '
        'btnworktbpgBasGtu
        '
        Me.btnworktbpgBasGtu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnworktbpgBasGtu.Image = CType(resources.GetObject("btnworktbpgBasGtu.Image"), System.Drawing.Image)
        Me.btnworktbpgBasGtu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnworktbpgBasGtu.Location = New System.Drawing.Point(296, 592)
        Me.btnworktbpgBasGtu.Name = "btnworktbpgBasGtu"
        Me.btnworktbpgBasGtu.Size = New System.Drawing.Size(88, 24)
        Me.btnworktbpgBasGtu.TabIndex = 33
        Me.btnworktbpgBasGtu.Text = "    &bearbeiten        "
        Me.btnworktbpgBasGtu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uddGutBa
        '
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.uddGutBa.DisplayLayout.Appearance = Appearance31
        UltraGridColumn13.Header.VisiblePosition = 0
        UltraGridColumn13.Width = 74
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridColumn14.Width = 139
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14})
        Me.uddGutBa.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.uddGutBa.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uddGutBa.DisplayMember = "Baumart"
        Me.uddGutBa.Enabled = False
        Me.uddGutBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uddGutBa.Location = New System.Drawing.Point(517, 374)
        Me.uddGutBa.Name = "uddGutBa"
        Me.uddGutBa.Size = New System.Drawing.Size(224, 152)
        Me.uddGutBa.TabIndex = 114
        Me.uddGutBa.ValueMember = "IDBa"
        Me.uddGutBa.Visible = False
        '
        'grpGutVor
        '
        Me.grpGutVor.Controls.Add(Me.btnIL)
        Me.grpGutVor.Controls.Add(Me.grpTeilkoll)
        Me.grpGutVor.Controls.Add(Me.ugrGutIL)
        Me.grpGutVor.Controls.Add(Me.pnlGut)
        Me.grpGutVor.Controls.Add(Me.uddGutIL)
        Me.grpGutVor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGutVor.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.grpGutVor.Location = New System.Drawing.Point(8, 8)
        Me.grpGutVor.Name = "grpGutVor"
        Me.grpGutVor.Size = New System.Drawing.Size(450, 566)
        Me.grpGutVor.TabIndex = 110
        Me.grpGutVor.TabStop = False
        Me.grpGutVor.Text = "Vorgabe-Güten"
        '
        'btnIL
        '
        Me.btnIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnIL.Image = CType(resources.GetObject("btnIL.Image"), System.Drawing.Image)
        Me.btnIL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIL.Location = New System.Drawing.Point(248, 408)
        Me.btnIL.Name = "btnIL"
        Me.btnIL.Size = New System.Drawing.Size(88, 48)
        Me.btnIL.TabIndex = 29
        Me.btnIL.Text = "    &IL erfassen      "
        '
        'grpTeilkoll
        '
        Me.grpTeilkoll.Controls.Add(Me.btndelBHD)
        Me.grpTeilkoll.Controls.Add(Me.btnnewBHD)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang11)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang12)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut12)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut11)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut13)
        Me.grpTeilkoll.Controls.Add(Me.ucbePr1)
        Me.grpTeilkoll.Controls.Add(Me.lblLang2)
        Me.grpTeilkoll.Controls.Add(Me.lblGut3)
        Me.grpTeilkoll.Controls.Add(Me.lblgut2)
        Me.grpTeilkoll.Controls.Add(Me.lblGutPr1)
        Me.grpTeilkoll.Controls.Add(Me.lblGut1)
        Me.grpTeilkoll.Controls.Add(Me.lbllang1)
        Me.grpTeilkoll.Controls.Add(Me.Label14)
        Me.grpTeilkoll.Controls.Add(Me.PictureBox2)
        Me.grpTeilkoll.Controls.Add(Me.GroupBox1)
        Me.grpTeilkoll.Controls.Add(Me.lbln2)
        Me.grpTeilkoll.Controls.Add(Me.lbln3)
        Me.grpTeilkoll.Controls.Add(Me.lbln4)
        Me.grpTeilkoll.Controls.Add(Me.lbln1)
        Me.grpTeilkoll.Controls.Add(Me.Panel1)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang41)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang32)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang21)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang31)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang42)
        Me.grpTeilkoll.Controls.Add(Me.ucbelang22)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut43)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut33)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut21)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut23)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut42)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut31)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut41)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut32)
        Me.grpTeilkoll.Controls.Add(Me.ucbgut22)
        Me.grpTeilkoll.Controls.Add(Me.ucbePr4)
        Me.grpTeilkoll.Controls.Add(Me.ucbePr3)
        Me.grpTeilkoll.Controls.Add(Me.ucbePr2)
        Me.grpTeilkoll.Controls.Add(Me.lblTeilk)
        Me.grpTeilkoll.Controls.Add(Me.PictureBox1)
        Me.grpTeilkoll.Controls.Add(Me.pbl2)
        Me.grpTeilkoll.Controls.Add(Me.PictureBox3)
        Me.grpTeilkoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTeilkoll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpTeilkoll.Location = New System.Drawing.Point(8, 64)
        Me.grpTeilkoll.Name = "grpTeilkoll"
        Me.grpTeilkoll.Size = New System.Drawing.Size(436, 296)
        Me.grpTeilkoll.TabIndex = 60
        Me.grpTeilkoll.TabStop = False
        Me.grpTeilkoll.Text = "Ganzstamm / Stammabschnitte"
        '
        'btndelBHD
        '
        Me.btndelBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndelBHD.Image = CType(resources.GetObject("btndelBHD.Image"), System.Drawing.Image)
        Me.btndelBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndelBHD.Location = New System.Drawing.Point(317, 25)
        Me.btndelBHD.Name = "btndelBHD"
        Me.btndelBHD.Size = New System.Drawing.Size(107, 24)
        Me.btndelBHD.TabIndex = 36
        Me.btndelBHD.Text = "B&HD löschen  "
        Me.btndelBHD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnnewBHD
        '
        Me.btnnewBHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnewBHD.Image = CType(resources.GetObject("btnnewBHD.Image"), System.Drawing.Image)
        Me.btnnewBHD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnnewBHD.Location = New System.Drawing.Point(200, 25)
        Me.btnnewBHD.Name = "btnnewBHD"
        Me.btnnewBHD.Size = New System.Drawing.Size(107, 24)
        Me.btnnewBHD.TabIndex = 35
        Me.btnnewBHD.Text = "  &BHD neu"
        '
        'ucbelang11
        '
        Appearance29.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbelang11.Appearance = Appearance29
        Me.ucbelang11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem51.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem51.DisplayText = ""
        ValueListItem52.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem52.DisplayText = ""
        ValueListItem33.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem33.DisplayText = ""
        ValueListItem34.DataValue = New Decimal(New Integer() {3, 0, 0, 0})
        ValueListItem34.DisplayText = ""
        ValueListItem35.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem35.DisplayText = ""
        ValueListItem36.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem37.DataValue = New Decimal(New Integer() {6, 0, 0, 0})
        ValueListItem38.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem39.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem40.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem41.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem42.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem43.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem44.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem45.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem46.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem47.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem48.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem49.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem50.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem73.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem74.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem75.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem76.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem77.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem78.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        ValueListItem79.DataValue = New Decimal(New Integer() {26, 0, 0, 0})
        ValueListItem80.DataValue = New Decimal(New Integer() {27, 0, 0, 0})
        ValueListItem81.DataValue = New Decimal(New Integer() {28, 0, 0, 0})
        ValueListItem82.DataValue = New Decimal(New Integer() {29, 0, 0, 0})
        ValueListItem83.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem84.DataValue = New Decimal(New Integer() {31, 0, 0, 0})
        ValueListItem85.DataValue = New Decimal(New Integer() {32, 0, 0, 0})
        ValueListItem86.DataValue = New Decimal(New Integer() {33, 0, 0, 0})
        ValueListItem87.DataValue = New Decimal(New Integer() {34, 0, 0, 0})
        ValueListItem88.DataValue = New Decimal(New Integer() {35, 0, 0, 0})
        ValueListItem89.DataValue = New Decimal(New Integer() {36, 0, 0, 0})
        ValueListItem90.DataValue = New Decimal(New Integer() {37, 0, 0, 0})
        ValueListItem91.DataValue = New Decimal(New Integer() {38, 0, 0, 0})
        ValueListItem92.DataValue = New Decimal(New Integer() {39, 0, 0, 0})
        ValueListItem93.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ucbelang11.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem51, ValueListItem52, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79, ValueListItem80, ValueListItem81, ValueListItem82, ValueListItem83, ValueListItem84, ValueListItem85, ValueListItem86, ValueListItem87, ValueListItem88, ValueListItem89, ValueListItem90, ValueListItem91, ValueListItem92, ValueListItem93})
        Me.ucbelang11.Location = New System.Drawing.Point(163, 160)
        Me.ucbelang11.Name = "ucbelang11"
        Me.ucbelang11.NullText = "0"
        Me.ucbelang11.Size = New System.Drawing.Size(50, 21)
        Me.ucbelang11.TabIndex = 7
        Me.ucbelang11.Text = "0"
        '
        'ucbelang12
        '
        Appearance16.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbelang12.Appearance = Appearance16
        Me.ucbelang12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem17.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem17.DisplayText = ""
        ValueListItem18.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem18.DisplayText = ""
        ValueListItem19.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem19.DisplayText = ""
        ValueListItem20.DataValue = New Decimal(New Integer() {3, 0, 0, 0})
        ValueListItem20.DisplayText = ""
        ValueListItem21.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem21.DisplayText = ""
        ValueListItem22.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem23.DataValue = New Decimal(New Integer() {6, 0, 0, 0})
        ValueListItem24.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem25.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem26.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem27.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem28.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem29.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem30.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem31.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem32.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem53.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem54.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem55.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem56.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem57.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem58.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem59.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem60.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem61.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem62.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        ValueListItem63.DataValue = New Decimal(New Integer() {26, 0, 0, 0})
        ValueListItem64.DataValue = New Decimal(New Integer() {27, 0, 0, 0})
        ValueListItem65.DataValue = New Decimal(New Integer() {28, 0, 0, 0})
        ValueListItem66.DataValue = New Decimal(New Integer() {29, 0, 0, 0})
        ValueListItem67.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem68.DataValue = New Decimal(New Integer() {31, 0, 0, 0})
        ValueListItem69.DataValue = New Decimal(New Integer() {32, 0, 0, 0})
        ValueListItem70.DataValue = New Decimal(New Integer() {33, 0, 0, 0})
        ValueListItem71.DataValue = New Decimal(New Integer() {34, 0, 0, 0})
        ValueListItem72.DataValue = New Decimal(New Integer() {35, 0, 0, 0})
        ValueListItem94.DataValue = New Decimal(New Integer() {36, 0, 0, 0})
        ValueListItem95.DataValue = New Decimal(New Integer() {37, 0, 0, 0})
        ValueListItem96.DataValue = New Decimal(New Integer() {38, 0, 0, 0})
        ValueListItem97.DataValue = New Decimal(New Integer() {39, 0, 0, 0})
        ValueListItem98.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ucbelang12.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem53, ValueListItem54, ValueListItem55, ValueListItem56, ValueListItem57, ValueListItem58, ValueListItem59, ValueListItem60, ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64, ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68, ValueListItem69, ValueListItem70, ValueListItem71, ValueListItem72, ValueListItem94, ValueListItem95, ValueListItem96, ValueListItem97, ValueListItem98})
        Me.ucbelang12.Location = New System.Drawing.Point(298, 160)
        Me.ucbelang12.Name = "ucbelang12"
        Me.ucbelang12.NullText = "0"
        Me.ucbelang12.Size = New System.Drawing.Size(50, 21)
        Me.ucbelang12.TabIndex = 9
        Me.ucbelang12.Text = "0"
        '
        'ucbgut12
        '
        Appearance27.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut12.Appearance = Appearance27
        Me.ucbgut12.CheckedListSettings.CheckStateMember = ""
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut12.DisplayLayout.Appearance = Appearance28
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.Header.VisiblePosition = 6
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.ucbgut12.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucbgut12.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.ucbgut12.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut12.DisplayLayout.Override.CellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut12.DisplayLayout.Override.RowAppearance = Appearance18
        Me.ucbgut12.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut12.DisplayMember = "Guete"
        Me.ucbgut12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut12.Location = New System.Drawing.Point(236, 160)
        Me.ucbgut12.Name = "ucbgut12"
        Me.ucbgut12.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut12.SyncWithCurrencyManager = True
        Me.ucbgut12.TabIndex = 8
        Me.ucbgut12.ValueMember = "IDGuete"
        '
        'ucbgut11
        '
        Appearance19.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut11.Appearance = Appearance19
        Me.ucbgut11.CheckedListSettings.CheckStateMember = ""
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut11.DisplayLayout.Appearance = Appearance20
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 0
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.Header.VisiblePosition = 1
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.VisiblePosition = 2
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn18.Header.VisiblePosition = 3
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn19.Header.VisiblePosition = 4
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn20.Header.VisiblePosition = 5
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.Header.VisiblePosition = 6
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
        Me.ucbgut11.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ucbgut11.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.ucbgut11.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut11.DisplayLayout.Override.CellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut11.DisplayLayout.Override.RowAppearance = Appearance22
        Me.ucbgut11.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut11.DisplayMember = "Guete"
        Me.ucbgut11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut11.Location = New System.Drawing.Point(102, 160)
        Me.ucbgut11.Name = "ucbgut11"
        Me.ucbgut11.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut11.SyncWithCurrencyManager = True
        Me.ucbgut11.TabIndex = 6
        Me.ucbgut11.ValueMember = "IDGuete"
        '
        'ucbgut13
        '
        Appearance23.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbgut13.Appearance = Appearance23
        Me.ucbgut13.CheckedListSettings.CheckStateMember = ""
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbgut13.DisplayLayout.Appearance = Appearance24
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn22.Header.VisiblePosition = 0
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn23.Header.VisiblePosition = 1
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn24.Header.VisiblePosition = 2
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn25.Header.VisiblePosition = 3
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn26.Header.VisiblePosition = 4
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn27.Header.VisiblePosition = 5
        UltraGridColumn28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn28.Header.VisiblePosition = 6
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28})
        Me.ucbgut13.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ucbgut13.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.ucbgut13.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut13.DisplayLayout.Override.CellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.ucbgut13.DisplayLayout.Override.RowAppearance = Appearance26
        Me.ucbgut13.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbgut13.DisplayMember = "Guete"
        Me.ucbgut13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbgut13.Location = New System.Drawing.Point(374, 160)
        Me.ucbgut13.Name = "ucbgut13"
        Me.ucbgut13.Size = New System.Drawing.Size(50, 23)
        Me.ucbgut13.SyncWithCurrencyManager = True
        Me.ucbgut13.TabIndex = 10
        Me.ucbgut13.ValueMember = "IDGuete"
        '
        'ucbePr1
        '
        Appearance32.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbePr1.Appearance = Appearance32
        Me.ucbePr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem99.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem99.DisplayText = ""
        ValueListItem100.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem100.DisplayText = ""
        ValueListItem101.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem101.DisplayText = ""
        ValueListItem102.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem102.DisplayText = ""
        ValueListItem103.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem103.DisplayText = ""
        ValueListItem104.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        ValueListItem105.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem106.DataValue = New Decimal(New Integer() {35, 0, 0, 0})
        ValueListItem107.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem108.DataValue = New Decimal(New Integer() {45, 0, 0, 0})
        ValueListItem109.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        ValueListItem110.DataValue = New Decimal(New Integer() {55, 0, 0, 0})
        ValueListItem111.DataValue = New Decimal(New Integer() {60, 0, 0, 0})
        ValueListItem112.DataValue = New Decimal(New Integer() {65, 0, 0, 0})
        ValueListItem113.DataValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueListItem114.DataValue = New Decimal(New Integer() {75, 0, 0, 0})
        ValueListItem115.DataValue = New Decimal(New Integer() {80, 0, 0, 0})
        ValueListItem116.DataValue = New Decimal(New Integer() {85, 0, 0, 0})
        ValueListItem117.DataValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueListItem118.DataValue = New Decimal(New Integer() {95, 0, 0, 0})
        ValueListItem119.DataValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ucbePr1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem99, ValueListItem100, ValueListItem101, ValueListItem102, ValueListItem103, ValueListItem104, ValueListItem105, ValueListItem106, ValueListItem107, ValueListItem108, ValueListItem109, ValueListItem110, ValueListItem111, ValueListItem112, ValueListItem113, ValueListItem114, ValueListItem115, ValueListItem116, ValueListItem117, ValueListItem118, ValueListItem119})
        Me.ucbePr1.Location = New System.Drawing.Point(32, 160)
        Me.ucbePr1.Name = "ucbePr1"
        Me.ucbePr1.NullText = "0"
        Me.ucbePr1.Size = New System.Drawing.Size(50, 21)
        Me.ucbePr1.TabIndex = 5
        Me.ucbePr1.Text = "0"
        '
        'lblLang2
        '
        Me.lblLang2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLang2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLang2.Location = New System.Drawing.Point(290, 128)
        Me.lblLang2.Name = "lblLang2"
        Me.lblLang2.Size = New System.Drawing.Size(64, 21)
        Me.lblLang2.TabIndex = 89
        Me.lblLang2.Text = "Länge in m:"
        Me.lblLang2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGut3
        '
        Me.lblGut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGut3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGut3.Location = New System.Drawing.Point(374, 128)
        Me.lblGut3.Name = "lblGut3"
        Me.lblGut3.Size = New System.Drawing.Size(50, 21)
        Me.lblGut3.TabIndex = 88
        Me.lblGut3.Text = "3. Güte :"
        Me.lblGut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblgut2
        '
        Me.lblgut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgut2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblgut2.Location = New System.Drawing.Point(236, 128)
        Me.lblgut2.Name = "lblgut2"
        Me.lblgut2.Size = New System.Drawing.Size(48, 21)
        Me.lblgut2.TabIndex = 87
        Me.lblgut2.Text = "2. Güte :"
        Me.lblgut2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGutPr1
        '
        Me.lblGutPr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGutPr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGutPr1.Location = New System.Drawing.Point(40, 128)
        Me.lblGutPr1.Name = "lblGutPr1"
        Me.lblGutPr1.Size = New System.Drawing.Size(32, 21)
        Me.lblGutPr1.TabIndex = 84
        Me.lblGutPr1.Text = "N %"
        Me.lblGutPr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
