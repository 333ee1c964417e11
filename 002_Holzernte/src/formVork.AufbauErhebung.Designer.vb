Partial Class formVork
    Inherits System.Windows.Forms.Form


    Friend WithEvents lblJahr As System.Windows.Forms.Label

    Friend WithEvents lblHerkunft As System.Windows.Forms.Label

    Friend WithEvents txtJahr As System.Windows.Forms.TextBox

    Friend WithEvents tbctrlVork As System.Windows.Forms.TabControl

    Friend WithEvents lblFB As System.Windows.Forms.Label
    Friend WithEvents ucbFB As Infragistics.Win.UltraWinGrid.UltraCombo


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Defm2Erhebungsart", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDErhArt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erhebungsart")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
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
        Dim ValueListItem101 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Defm2Erhebungsart", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDErhArt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erhebungsart")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Defm2Erhebungsart", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDErhArt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erhebungsart")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Standard")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbFB.DisplayLayout.Override.ActiveCellAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbFB.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.ucbFB.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbFB.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.ucbFB.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbFB.DisplayLayout.Override.CellAppearance = Appearance4
        Me.ucbFB.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbFB.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbFB.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance6.TextHAlignAsString = "Left"
        Me.ucbFB.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.ucbFB.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbFB.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.ucbFB.DisplayLayout.Override.RowAppearance = Appearance7
        Me.ucbFB.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbFB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
        Me.ucbFB.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbFB.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbFB.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbFB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbFB.Location = New System.Drawing.Point(310, 27)
        Me.ucbFB.Name = "ucbFB"
        Me.ucbFB.Size = New System.Drawing.Size(215, 23)
        Me.ucbFB.SyncWithCurrencyManager = True
        Me.ucbFB.TabIndex = 3
        '
        'lblFB
        '
        Me.lblFB.BackColor = System.Drawing.SystemColors.Control
        Me.lblFB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFB.Location = New System.Drawing.Point(310, 7)
        Me.lblFB.Name = "lblFB"
        Me.lblFB.Size = New System.Drawing.Size(215, 20)
        Me.lblFB.TabIndex = 12
        Me.lblFB.Text = "Forstbetrieb"
        Me.lblFB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJahr
        '
        Me.txtJahr.Location = New System.Drawing.Point(13, 28)
        Me.txtJahr.Name = "txtJahr"
        Me.txtJahr.Size = New System.Drawing.Size(40, 20)
        Me.txtJahr.TabIndex = 8
        Me.txtJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHerkunft
        '
        Me.lblHerkunft.BackColor = System.Drawing.SystemColors.Control
        Me.lblHerkunft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHerkunft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHerkunft.Location = New System.Drawing.Point(61, 7)
        Me.lblHerkunft.Name = "lblHerkunft"
        Me.lblHerkunft.Size = New System.Drawing.Size(242, 20)
        Me.lblHerkunft.TabIndex = 9
        Me.lblHerkunft.Text = "Forstamt"
        Me.lblHerkunft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJahr
        '
        Me.lblJahr.BackColor = System.Drawing.SystemColors.Control
        Me.lblJahr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJahr.Location = New System.Drawing.Point(13, 7)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(40, 20)
        Me.lblJahr.TabIndex = 7
        Me.lblJahr.Text = "Jahr"
        Me.lblJahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIDHieb
        '
        Me.txtIDHieb.Location = New System.Drawing.Point(643, 29)
        Me.txtIDHieb.Name = "txtIDHieb"
        Me.txtIDHieb.Size = New System.Drawing.Size(96, 20)
        Me.txtIDHieb.TabIndex = 139
        Me.txtIDHieb.Text = "1"
        Me.txtIDHieb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbctrlVork
        '
        Me.tbctrlVork.Controls.Add(Me.tbpgvorInfo)
        Me.tbctrlVork.Controls.Add(Me.tbpgvorBHD)
        Me.tbctrlVork.Controls.Add(Me.tbpgvorGut)
        Me.tbctrlVork.Controls.Add(Me.tbpgvorLos)
        Me.tbctrlVork.Controls.Add(Me.tbpgvorPreis)
        Me.tbctrlVork.Controls.Add(Me.tbpgvorArbeit)
        Me.tbctrlVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbctrlVork.HotTrack = True
        Me.tbctrlVork.ItemSize = New System.Drawing.Size(71, 18)
        Me.tbctrlVork.Location = New System.Drawing.Point(4, 80)
        Me.tbctrlVork.Name = "tbctrlVork"
        Me.tbctrlVork.SelectedIndex = 0
        Me.tbctrlVork.Size = New System.Drawing.Size(993, 580)
        Me.tbctrlVork.TabIndex = 7
        '
        'tbpgvorInfo
        '
        Me.tbpgvorInfo.Controls.Add(Me.grpErh)
        Me.tbpgvorInfo.Controls.Add(Me.grpVariante)
        Me.tbpgvorInfo.Controls.Add(Me.GroupBox2)
        Me.tbpgvorInfo.Controls.Add(Me.btnDeltbpgVorkInfo)
        Me.tbpgvorInfo.Controls.Add(Me.btnSavetbpgVorkInfo)
        Me.tbpgvorInfo.Controls.Add(Me.grpModell)
        Me.tbpgvorInfo.Controls.Add(Me.grpsort)
        Me.tbpgvorInfo.Controls.Add(Me.grpFl)
        Me.tbpgvorInfo.Location = New System.Drawing.Point(4, 22)
        Me.tbpgvorInfo.Name = "tbpgvorInfo"
        Me.tbpgvorInfo.Size = New System.Drawing.Size(985, 554)
        Me.tbpgvorInfo.TabIndex = 4
        Me.tbpgvorInfo.Text = "Information zum Hieb"
        Me.tbpgvorInfo.UseVisualStyleBackColor = True
        '
        'grpErh
        '
        Me.grpErh.Controls.Add(Me.ucbFlaeche)
        Me.grpErh.Controls.Add(Me.lblm2)
        Me.grpErh.Controls.Add(Me.lblm)
        Me.grpErh.Controls.Add(Me.uceAnzahl)
        Me.grpErh.Controls.Add(Me.lblAnzahlSP)
        Me.grpErh.Controls.Add(Me.ucbRadius)
        Me.grpErh.Controls.Add(Me.lblForm)
        Me.grpErh.Controls.Add(Me.ucbForm)
        Me.grpErh.Controls.Add(Me.ucbErh)
        Me.grpErh.Controls.Add(Me.lblErheb)
        Me.grpErh.Location = New System.Drawing.Point(16, 327)
        Me.grpErh.Name = "grpErh"
        Me.grpErh.Size = New System.Drawing.Size(319, 103)
        Me.grpErh.TabIndex = 153
        Me.grpErh.TabStop = False
        '
        'ucbFlaeche
        '
        Appearance9.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbFlaeche.Appearance = Appearance9
        Me.ucbFlaeche.CheckedListSettings.CheckStateMember = ""
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbFlaeche.DisplayLayout.Appearance = Appearance10
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.ucbFlaeche.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucbFlaeche.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbFlaeche.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbFlaeche.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbFlaeche.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance12
        Me.ucbFlaeche.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbFlaeche.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.ucbFlaeche.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbFlaeche.DisplayLayout.MaxRowScrollRegions = 1
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbFlaeche.DisplayLayout.Override.ActiveCellAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbFlaeche.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.ucbFlaeche.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbFlaeche.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.ucbFlaeche.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbFlaeche.DisplayLayout.Override.CellAppearance = Appearance17
        Me.ucbFlaeche.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbFlaeche.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbFlaeche.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Left"
        Me.ucbFlaeche.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.ucbFlaeche.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbFlaeche.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.ucbFlaeche.DisplayLayout.Override.RowAppearance = Appearance20
        Me.ucbFlaeche.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbFlaeche.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.ucbFlaeche.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbFlaeche.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbFlaeche.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbFlaeche.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbFlaeche.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbFlaeche.Location = New System.Drawing.Point(233, 71)
        Me.ucbFlaeche.Name = "ucbFlaeche"
        Me.ucbFlaeche.Size = New System.Drawing.Size(81, 23)
        Me.ucbFlaeche.SyncWithCurrencyManager = True
        Me.ucbFlaeche.TabIndex = 143
        '
        'lblm2
        '
        Me.lblm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblm2.Location = New System.Drawing.Point(187, 71)
        Me.lblm2.Name = "lblm2"
        Me.lblm2.Size = New System.Drawing.Size(39, 21)
        Me.lblm2.TabIndex = 142
        Me.lblm2.Text = "m² :"
        Me.lblm2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblm
        '
        Me.lblm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblm.Location = New System.Drawing.Point(187, 71)
        Me.lblm.Name = "lblm"
        Me.lblm.Size = New System.Drawing.Size(39, 21)
        Me.lblm.TabIndex = 141
        Me.lblm.Text = "m :"
        Me.lblm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uceAnzahl
        '
        Appearance22.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.uceAnzahl.Appearance = Appearance22
        Me.uceAnzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem1.DisplayText = "0"
        ValueListItem2.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem2.DisplayText = ""
        ValueListItem3.DataValue = New Decimal(New Integer() {2, 0, 0, 0})
        ValueListItem3.DisplayText = ""
        ValueListItem4.DataValue = New Decimal(New Integer() {3, 0, 0, 0})
        ValueListItem4.DisplayText = ""
        ValueListItem5.DataValue = New Decimal(New Integer() {4, 0, 0, 0})
        ValueListItem5.DisplayText = ""
        ValueListItem6.DataValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueListItem6.DisplayText = ""
        ValueListItem7.DataValue = New Decimal(New Integer() {6, 0, 0, 0})
        ValueListItem8.DataValue = New Decimal(New Integer() {7, 0, 0, 0})
        ValueListItem9.DataValue = New Decimal(New Integer() {8, 0, 0, 0})
        ValueListItem10.DataValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueListItem11.DataValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueListItem12.DataValue = New Decimal(New Integer() {11, 0, 0, 0})
        ValueListItem13.DataValue = New Decimal(New Integer() {12, 0, 0, 0})
        ValueListItem14.DataValue = New Decimal(New Integer() {13, 0, 0, 0})
        ValueListItem15.DataValue = New Decimal(New Integer() {14, 0, 0, 0})
        ValueListItem16.DataValue = New Decimal(New Integer() {15, 0, 0, 0})
        ValueListItem17.DataValue = New Decimal(New Integer() {16, 0, 0, 0})
        ValueListItem18.DataValue = New Decimal(New Integer() {17, 0, 0, 0})
        ValueListItem19.DataValue = New Decimal(New Integer() {18, 0, 0, 0})
        ValueListItem20.DataValue = New Decimal(New Integer() {19, 0, 0, 0})
        ValueListItem21.DataValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueListItem22.DataValue = New Decimal(New Integer() {21, 0, 0, 0})
        ValueListItem23.DataValue = New Decimal(New Integer() {22, 0, 0, 0})
        ValueListItem24.DataValue = New Decimal(New Integer() {23, 0, 0, 0})
        ValueListItem25.DataValue = New Decimal(New Integer() {24, 0, 0, 0})
        ValueListItem26.DataValue = New Decimal(New Integer() {25, 0, 0, 0})
        ValueListItem27.DataValue = New Decimal(New Integer() {26, 0, 0, 0})
        ValueListItem27.DisplayText = "26"
        ValueListItem28.DataValue = New Decimal(New Integer() {27, 0, 0, 0})
        ValueListItem28.DisplayText = "27"
        ValueListItem29.DataValue = New Decimal(New Integer() {28, 0, 0, 0})
        ValueListItem29.DisplayText = "28"
        ValueListItem30.DataValue = New Decimal(New Integer() {29, 0, 0, 0})
        ValueListItem30.DisplayText = "29"
        ValueListItem31.DataValue = New Decimal(New Integer() {30, 0, 0, 0})
        ValueListItem31.DisplayText = "30"
        ValueListItem32.DataValue = New Decimal(New Integer() {31, 0, 0, 0})
        ValueListItem32.DisplayText = "31"
        ValueListItem33.DataValue = New Decimal(New Integer() {32, 0, 0, 0})
        ValueListItem33.DisplayText = "32"
        ValueListItem34.DataValue = New Decimal(New Integer() {33, 0, 0, 0})
        ValueListItem34.DisplayText = "33"
        ValueListItem35.DataValue = New Decimal(New Integer() {34, 0, 0, 0})
        ValueListItem35.DisplayText = "34"
        ValueListItem36.DataValue = New Decimal(New Integer() {35, 0, 0, 0})
        ValueListItem36.DisplayText = "35"
        ValueListItem37.DataValue = New Decimal(New Integer() {36, 0, 0, 0})
        ValueListItem37.DisplayText = "36"
        ValueListItem38.DataValue = New Decimal(New Integer() {37, 0, 0, 0})
        ValueListItem38.DisplayText = "37"
        ValueListItem39.DataValue = New Decimal(New Integer() {38, 0, 0, 0})
        ValueListItem39.DisplayText = "38"
        ValueListItem40.DataValue = New Decimal(New Integer() {39, 0, 0, 0})
        ValueListItem40.DisplayText = "39"
        ValueListItem41.DataValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueListItem41.DisplayText = "40"
        ValueListItem42.DataValue = New Decimal(New Integer() {41, 0, 0, 0})
        ValueListItem42.DisplayText = "41"
        ValueListItem43.DataValue = New Decimal(New Integer() {42, 0, 0, 0})
        ValueListItem43.DisplayText = "42"
        ValueListItem44.DataValue = New Decimal(New Integer() {43, 0, 0, 0})
        ValueListItem44.DisplayText = "43"
        ValueListItem45.DataValue = New Decimal(New Integer() {44, 0, 0, 0})
        ValueListItem45.DisplayText = "44"
        ValueListItem46.DataValue = New Decimal(New Integer() {45, 0, 0, 0})
        ValueListItem46.DisplayText = "45"
        ValueListItem47.DataValue = New Decimal(New Integer() {46, 0, 0, 0})
        ValueListItem47.DisplayText = "46"
        ValueListItem48.DataValue = New Decimal(New Integer() {47, 0, 0, 0})
        ValueListItem48.DisplayText = "47"
        ValueListItem49.DataValue = New Decimal(New Integer() {48, 0, 0, 0})
        ValueListItem49.DisplayText = "48"
        ValueListItem50.DataValue = New Decimal(New Integer() {49, 0, 0, 0})
        ValueListItem50.DisplayText = "49"
        ValueListItem51.DataValue = New Decimal(New Integer() {50, 0, 0, 0})
        ValueListItem51.DisplayText = "50"
        ValueListItem52.DataValue = New Decimal(New Integer() {51, 0, 0, 0})
        ValueListItem52.DisplayText = "51"
        ValueListItem53.DataValue = New Decimal(New Integer() {52, 0, 0, 0})
        ValueListItem53.DisplayText = "52"
        ValueListItem54.DataValue = New Decimal(New Integer() {53, 0, 0, 0})
        ValueListItem54.DisplayText = "53"
        ValueListItem55.DataValue = New Decimal(New Integer() {54, 0, 0, 0})
        ValueListItem55.DisplayText = "54"
        ValueListItem56.DataValue = New Decimal(New Integer() {55, 0, 0, 0})
        ValueListItem56.DisplayText = "55"
        ValueListItem57.DataValue = New Decimal(New Integer() {56, 0, 0, 0})
        ValueListItem57.DisplayText = "56"
        ValueListItem58.DataValue = New Decimal(New Integer() {57, 0, 0, 0})
        ValueListItem58.DisplayText = "57"
        ValueListItem59.DataValue = New Decimal(New Integer() {58, 0, 0, 0})
        ValueListItem59.DisplayText = "58"
        ValueListItem60.DataValue = New Decimal(New Integer() {59, 0, 0, 0})
        ValueListItem60.DisplayText = "59"
        ValueListItem61.DataValue = New Decimal(New Integer() {60, 0, 0, 0})
        ValueListItem61.DisplayText = "60"
        ValueListItem62.DataValue = New Decimal(New Integer() {61, 0, 0, 0})
        ValueListItem62.DisplayText = "61"
        ValueListItem63.DataValue = New Decimal(New Integer() {62, 0, 0, 0})
        ValueListItem63.DisplayText = "62"
        ValueListItem64.DataValue = New Decimal(New Integer() {63, 0, 0, 0})
        ValueListItem64.DisplayText = "63"
        ValueListItem65.DataValue = New Decimal(New Integer() {64, 0, 0, 0})
        ValueListItem65.DisplayText = "64"
        ValueListItem66.DataValue = New Decimal(New Integer() {65, 0, 0, 0})
        ValueListItem66.DisplayText = "65"
        ValueListItem67.DataValue = New Decimal(New Integer() {66, 0, 0, 0})
        ValueListItem67.DisplayText = "66"
        ValueListItem68.DataValue = New Decimal(New Integer() {67, 0, 0, 0})
        ValueListItem68.DisplayText = "67"
        ValueListItem69.DataValue = New Decimal(New Integer() {68, 0, 0, 0})
        ValueListItem69.DisplayText = "68"
        ValueListItem70.DataValue = New Decimal(New Integer() {69, 0, 0, 0})
        ValueListItem70.DisplayText = "69"
        ValueListItem71.DataValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueListItem71.DisplayText = "70"
        ValueListItem72.DataValue = New Decimal(New Integer() {71, 0, 0, 0})
        ValueListItem72.DisplayText = "71"
        ValueListItem73.DataValue = New Decimal(New Integer() {72, 0, 0, 0})
        ValueListItem73.DisplayText = "72"
        ValueListItem74.DataValue = New Decimal(New Integer() {73, 0, 0, 0})
        ValueListItem74.DisplayText = "73"
        ValueListItem75.DataValue = New Decimal(New Integer() {74, 0, 0, 0})
        ValueListItem75.DisplayText = "74"
        ValueListItem76.DataValue = New Decimal(New Integer() {75, 0, 0, 0})
        ValueListItem76.DisplayText = "75"
        ValueListItem77.DataValue = New Decimal(New Integer() {76, 0, 0, 0})
        ValueListItem77.DisplayText = "76"
        ValueListItem78.DataValue = New Decimal(New Integer() {77, 0, 0, 0})
        ValueListItem78.DisplayText = "77"
        ValueListItem79.DataValue = New Decimal(New Integer() {78, 0, 0, 0})
        ValueListItem79.DisplayText = "78"
        ValueListItem80.DataValue = New Decimal(New Integer() {79, 0, 0, 0})
        ValueListItem80.DisplayText = "79"
        ValueListItem81.DataValue = New Decimal(New Integer() {80, 0, 0, 0})
        ValueListItem81.DisplayText = "80"
        ValueListItem82.DataValue = New Decimal(New Integer() {81, 0, 0, 0})
        ValueListItem82.DisplayText = "81"
        ValueListItem83.DataValue = New Decimal(New Integer() {82, 0, 0, 0})
        ValueListItem83.DisplayText = "82"
        ValueListItem84.DataValue = New Decimal(New Integer() {83, 0, 0, 0})
        ValueListItem84.DisplayText = "83"
        ValueListItem85.DataValue = New Decimal(New Integer() {84, 0, 0, 0})
        ValueListItem85.DisplayText = "84"
        ValueListItem86.DataValue = New Decimal(New Integer() {85, 0, 0, 0})
        ValueListItem86.DisplayText = "85"
        ValueListItem87.DataValue = New Decimal(New Integer() {86, 0, 0, 0})
        ValueListItem87.DisplayText = "86"
        ValueListItem88.DataValue = New Decimal(New Integer() {87, 0, 0, 0})
        ValueListItem88.DisplayText = "87"
        ValueListItem89.DataValue = New Decimal(New Integer() {88, 0, 0, 0})
        ValueListItem89.DisplayText = "88"
        ValueListItem90.DataValue = New Decimal(New Integer() {89, 0, 0, 0})
        ValueListItem90.DisplayText = "89"
        ValueListItem91.DataValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueListItem91.DisplayText = "90"
        ValueListItem92.DataValue = New Decimal(New Integer() {91, 0, 0, 0})
        ValueListItem92.DisplayText = "91"
        ValueListItem93.DataValue = New Decimal(New Integer() {92, 0, 0, 0})
        ValueListItem93.DisplayText = "92"
        ValueListItem94.DataValue = New Decimal(New Integer() {93, 0, 0, 0})
        ValueListItem94.DisplayText = "93"
        ValueListItem95.DataValue = New Decimal(New Integer() {94, 0, 0, 0})
        ValueListItem95.DisplayText = "94"
        ValueListItem96.DataValue = New Decimal(New Integer() {95, 0, 0, 0})
        ValueListItem96.DisplayText = "95"
        ValueListItem97.DataValue = New Decimal(New Integer() {96, 0, 0, 0})
        ValueListItem97.DisplayText = "96"
        ValueListItem98.DataValue = New Decimal(New Integer() {97, 0, 0, 0})
        ValueListItem98.DisplayText = "97"
        ValueListItem99.DataValue = New Decimal(New Integer() {98, 0, 0, 0})
        ValueListItem99.DisplayText = "98"
        ValueListItem100.DataValue = New Decimal(New Integer() {99, 0, 0, 0})
        ValueListItem100.DisplayText = "99"
        ValueListItem101.DataValue = "ValueListItem100"
        Me.uceAnzahl.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem51, ValueListItem52, ValueListItem53, ValueListItem54, ValueListItem55, ValueListItem56, ValueListItem57, ValueListItem58, ValueListItem59, ValueListItem60, ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64, ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68, ValueListItem69, ValueListItem70, ValueListItem71, ValueListItem72, ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79, ValueListItem80, ValueListItem81, ValueListItem82, ValueListItem83, ValueListItem84, ValueListItem85, ValueListItem86, ValueListItem87, ValueListItem88, ValueListItem89, ValueListItem90, ValueListItem91, ValueListItem92, ValueListItem93, ValueListItem94, ValueListItem95, ValueListItem96, ValueListItem97, ValueListItem98, ValueListItem99, ValueListItem100, ValueListItem101})
        Me.uceAnzahl.Location = New System.Drawing.Point(93, 71)
        Me.uceAnzahl.Name = "uceAnzahl"
        Me.uceAnzahl.NullText = "0"
        Me.uceAnzahl.Size = New System.Drawing.Size(63, 21)
        Me.uceAnzahl.TabIndex = 140
        Me.uceAnzahl.Text = "1"
        '
        'lblAnzahlSP
        '
        Me.lblAnzahlSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahlSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnzahlSP.Location = New System.Drawing.Point(6, 71)
        Me.lblAnzahlSP.Name = "lblAnzahlSP"
        Me.lblAnzahlSP.Size = New System.Drawing.Size(64, 21)
        Me.lblAnzahlSP.TabIndex = 68
        Me.lblAnzahlSP.Text = "Anzahl :"
        Me.lblAnzahlSP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbRadius
        '
        Appearance23.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbRadius.Appearance = Appearance23
        Me.ucbRadius.CheckedListSettings.CheckStateMember = ""
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbRadius.DisplayLayout.Appearance = Appearance24
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.ucbRadius.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucbRadius.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbRadius.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbRadius.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbRadius.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.ucbRadius.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbRadius.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.ucbRadius.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbRadius.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbRadius.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbRadius.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.ucbRadius.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbRadius.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.ucbRadius.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbRadius.DisplayLayout.Override.CellAppearance = Appearance31
        Me.ucbRadius.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbRadius.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbRadius.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlignAsString = "Left"
        Me.ucbRadius.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.ucbRadius.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbRadius.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.ucbRadius.DisplayLayout.Override.RowAppearance = Appearance34
        Me.ucbRadius.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbRadius.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.ucbRadius.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbRadius.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbRadius.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbRadius.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucbRadius.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbRadius.Location = New System.Drawing.Point(232, 71)
        Me.ucbRadius.Name = "ucbRadius"
        Me.ucbRadius.Size = New System.Drawing.Size(81, 23)
        Me.ucbRadius.SyncWithCurrencyManager = True
        Me.ucbRadius.TabIndex = 67
        '
        'lblForm
        '
        Me.lblForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForm.Location = New System.Drawing.Point(6, 42)
        Me.lblForm.Name = "lblForm"
        Me.lblForm.Size = New System.Drawing.Size(97, 21)
        Me.lblForm.TabIndex = 66
        Me.lblForm.Text = "Stichprobe Form :"
        Me.lblForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucbForm
        '
        Appearance36.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbForm.Appearance = Appearance36
        Me.ucbForm.CheckedListSettings.CheckStateMember = ""
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucbForm.DisplayLayout.Appearance = Appearance37
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.ucbForm.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucbForm.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbForm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbForm.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbForm.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.ucbForm.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbForm.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.ucbForm.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbForm.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbForm.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbForm.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.ucbForm.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbForm.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.ucbForm.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbForm.DisplayLayout.Override.CellAppearance = Appearance44
        Me.ucbForm.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucbForm.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbForm.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.ucbForm.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.ucbForm.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbForm.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.ucbForm.DisplayLayout.Override.RowAppearance = Appearance47
        Me.ucbForm.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbForm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.ucbForm.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbForm.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbForm.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbForm.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
    End Sub

End Class
