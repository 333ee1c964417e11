Partial Class formstamm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart17()
        Dim UltraGridBand36 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VerfahrenTeilarbeit", -1)
        Dim UltraGridColumn400 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn401 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVerfahren")
        Dim UltraGridColumn402 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTeilarbeit")
        Dim UltraGridColumn403 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TeilarbeitArtID", -1, "uddTeilarbeit")
        Dim UltraGridColumn404 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinsatzID", -1, "uddEinsatzart")
        Dim UltraGridColumn405 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LohnformID", -1, "uddLohnform")
        Dim UltraGridColumn406 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Flaechenanteil_pz")
        Dim UltraGridColumn407 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BegrenzungsartID", -1, "uddBegrenzungsart")
        Dim UltraGridColumn408 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Begrenzung")
        Dim UltraGridColumn409 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BaID", -1, "uddBaAll")
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn400.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn400.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn400.Header.VisiblePosition = 0
        UltraGridColumn400.Hidden = True
        UltraGridColumn401.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn401.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn401.Header.VisiblePosition = 1
        UltraGridColumn401.Hidden = True
        UltraGridColumn402.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn402.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn402.Header.Caption = "Nr."
        UltraGridColumn402.Header.VisiblePosition = 2
        UltraGridColumn402.Width = 40
        UltraGridColumn403.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn403.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn403.Header.Caption = "Teilarbeit"
        UltraGridColumn403.Header.VisiblePosition = 3
        UltraGridColumn403.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn403.Width = 160
        UltraGridColumn404.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn404.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn404.Header.Caption = "Einsatz"
        UltraGridColumn404.Header.VisiblePosition = 4
        UltraGridColumn404.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn404.Width = 100
        UltraGridColumn405.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn405.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn405.Header.Caption = "Lohnform"
        UltraGridColumn405.Header.VisiblePosition = 5
        UltraGridColumn405.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn405.Width = 100
        UltraGridColumn406.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn406.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn406.Header.Caption = "Fläche [%]"
        UltraGridColumn406.Header.VisiblePosition = 6
        UltraGridColumn406.Width = 70
        UltraGridColumn407.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn407.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn407.Header.Caption = "Begrenzung"
        UltraGridColumn407.Header.VisiblePosition = 7
        UltraGridColumn407.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn407.Width = 100
        UltraGridColumn408.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn408.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn408.Header.Caption = "bis"
        UltraGridColumn408.Header.VisiblePosition = 8
        UltraGridColumn408.Width = 50
        UltraGridColumn409.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn409.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn409.Header.Caption = "Baumart"
        UltraGridColumn409.Header.VisiblePosition = 9
        UltraGridColumn409.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn409.Width = 100
        UltraGridBand36.Columns.AddRange(New Object() {UltraGridColumn400, UltraGridColumn401, UltraGridColumn402, UltraGridColumn403, UltraGridColumn404, UltraGridColumn405, UltraGridColumn406, UltraGridColumn407, UltraGridColumn408, UltraGridColumn409})
        UltraGridBand36.Header.Caption = "Teilarbeit"
        Me.ugrTA.DisplayLayout.BandsSerializer.Add(UltraGridBand36)
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.FontData.SizeInPoints = 10.0!
        Appearance89.TextHAlignAsString = "Left"
        Me.ugrTA.DisplayLayout.CaptionAppearance = Appearance89
        Me.ugrTA.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.ForeColor = System.Drawing.Color.Blue
        Me.ugrTA.DisplayLayout.Override.ActiveRowAppearance = Appearance90
        Me.ugrTA.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrTA.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrTA.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrTA.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Me.ugrTA.DisplayLayout.Override.CardAreaAppearance = Appearance91
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.ugrTA.DisplayLayout.Override.RowAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.SystemColors.Info
        Appearance93.ForeColor = System.Drawing.Color.Blue
        Me.ugrTA.DisplayLayout.Override.SelectedRowAppearance = Appearance93
        Me.ugrTA.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrTA.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugrTA.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ugrTA.Location = New System.Drawing.Point(3, 160)
        Me.ugrTA.Name = "ugrTA"
        Me.ugrTA.Size = New System.Drawing.Size(961, 145)
        Me.ugrTA.TabIndex = 164
        Me.ugrTA.Text = "Teilarbeiten zum Verfahren"
        Me.ugrTA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbctrlstamm
        '
        Me.tbctrlstamm.Controls.Add(Me.tbpgbasadr)
        Me.tbctrlstamm.Controls.Add(Me.tbpgbasgut)
        Me.tbctrlstamm.Controls.Add(Me.tbpgbassort)
        Me.tbctrlstamm.Controls.Add(Me.tbpgbaspreis)
        Me.tbctrlstamm.Controls.Add(Me.tbpgTA)
        Me.tbctrlstamm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbctrlstamm.HotTrack = True
        Me.tbctrlstamm.Location = New System.Drawing.Point(0, 0)
        Me.tbctrlstamm.Name = "tbctrlstamm"
        Me.tbctrlstamm.SelectedIndex = 0
        Me.tbctrlstamm.Size = New System.Drawing.Size(1284, 654)
        Me.tbctrlstamm.TabIndex = 1
        '
        'btnZurtbctrlStamm
        '
        Me.btnZurtbctrlStamm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurtbctrlStamm.Location = New System.Drawing.Point(12, 664)
        Me.btnZurtbctrlStamm.Name = "btnZurtbctrlStamm"
        Me.btnZurtbctrlStamm.Size = New System.Drawing.Size(88, 24)
        Me.btnZurtbctrlStamm.TabIndex = 5
        Me.btnZurtbctrlStamm.Text = "  &zurück"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart18()
        '
        'formstamm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1000, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnZurtbctrlStamm)
        Me.Controls.Add(Me.tbctrlstamm)
        Me.Name = "formstamm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Stammdaten"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ucbHKSSort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbctrlstamm.ResumeLayout(False)
        Me.tbpgbasadr.ResumeLayout(False)
        CType(Me.uddBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddStaat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrForst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgbasgut.ResumeLayout(False)
        CType(Me.uddGutBa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGutVor.ResumeLayout(False)
        Me.grpTeilkoll.ResumeLayout(False)
        CType(Me.ucbelang11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbePr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ucbGutBHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneBHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbelang22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgut22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbePr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbePr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbePr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrGutIL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGut.ResumeLayout(False)
        CType(Me.ucbGutBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutQualn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbGutQual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGutIL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGutGuete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddGutQual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrGute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgbassort.ResumeLayout(False)
        Me.tbctrlsorti.ResumeLayout(False)
        Me.tbpgsortsorti.ResumeLayout(False)
        Me.grpBem.ResumeLayout(False)
        Me.grpSorti.ResumeLayout(False)
        CType(Me.udtesorti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbBASort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDefSort.ResumeLayout(False)
        Me.grpDurchm.ResumeLayout(False)
        CType(Me.ucbeFussmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeFussmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeMittmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeMittmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeZopfmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeZopfmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLange.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeLMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeLMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbRund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbLaeZu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeueberm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneLZugMincm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBegr.ResumeLayout(False)
        CType(Me.ucbeVolmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbeVolmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbEHBegr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVerarb.ResumeLayout(False)
        Me.grpGuete.ResumeLayout(False)
        CType(Me.ucbgutvSTH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutbSTH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutnSTH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutvIL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbgutbIL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIL.ResumeLayout(False)
        CType(Me.ucbSorti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSortiment.ResumeLayout(False)
        Me.tbpgbaspreis.ResumeLayout(False)
        CType(Me.ugrPreise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddprGut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddM4EHMeng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddM5EHErl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHKSKLasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEHZuAb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgTA.ResumeLayout(False)
        Me.grpUnternehmer.ResumeLayout(False)
        CType(Me.uneMWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddTarifStueck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddTarifZeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpZeitlohn.ResumeLayout(False)
        Me.grpSachMan.ResumeLayout(False)
        CType(Me.uneMSSatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneWZGFakt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSachMot.ResumeLayout(False)
        CType(Me.ucbZTMietsatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSoKo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLeistung.ResumeLayout(False)
        CType(Me.ucbAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbArbeiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbLEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLZuAb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbLZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbMasch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLK.ResumeLayout(False)
        CType(Me.ucbLohn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLNKPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFaktMas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHKSSorte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddMasch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddLohnStd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddKlasseEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBaAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEinheitZeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEinsatzart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddLohnform, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEinheitStueck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddMwSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHerkunft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddBegrenzungsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddEinheitBezug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddTarifSeillinie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddTeilarbeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrVerf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEST.ResumeLayout(False)
        Me.grpSeilZu.ResumeLayout(False)
        CType(Me.nudArbp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMSp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMSm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSach.ResumeLayout(False)
        CType(Me.uneMietsatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneESTWZGFakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneESTMSSatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneESTSeilGSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudZeitgrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneSockel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneVerdienstGr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneGarantieLohn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbLohnEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudESTLNKPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneESTSeilG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpZusatz.ResumeLayout(False)
        CType(Me.nudStossl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVorliefentfIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVorliefentfIL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHand.ResumeLayout(False)
        CType(Me.ucbHeKlasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudnach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudaSaft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudImSaft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpZuAb.ResumeLayout(False)
        CType(Me.nudStammhp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneZuAbA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTarif.ResumeLayout(False)
        CType(Me.ucbTarif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEntf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSeilKorr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArbVerf.ResumeLayout(False)
        CType(Me.ucbLohnform, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbEinsatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbTA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUmfang.ResumeLayout(False)
        CType(Me.nudBHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbBegr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFLAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbBauB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbHKSB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRotte.ResumeLayout(False)
        CType(Me.nudGruppe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStckLohn.ResumeLayout(False)
        Me.grpDuV.ResumeLayout(False)
        CType(Me.nudStLNK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDauer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupAufw.ResumeLayout(False)
        Me.grpMWST.ResumeLayout(False)
        CType(Me.ucbStMwSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneStSachkost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbStLK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbStEh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStZuAbschl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbStTarif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucbStMasch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrTA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
