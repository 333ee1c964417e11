Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVork))
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand88 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HiebID", -1)
        Dim UltraGridColumn526 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jahr")
        Dim UltraGridColumn527 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn528 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn529 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaName")
        Dim UltraGridColumn530 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer")
        Dim UltraGridColumn531 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FbName")
        Dim UltraGridColumn532 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hieb")
        Dim UltraGridColumn533 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Variante")
        Dim UltraGridColumn534 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VarInfo")
        Dim UltraGridColumn535 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinKZ")
        Dim UltraGridColumn536 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Betriebsklasse")
        Dim UltraGridColumn537 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Distr")
        Dim UltraGridColumn538 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abt")
        Dim UltraGridColumn539 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Be")
        Dim UltraGridColumn540 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Revier")
        Dim UltraGridColumn541 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilflaeche")
        Dim UltraGridColumn542 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKalkulationsart")
        Dim UltraGridColumn543 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DringID")
        Dim UltraGridColumn544 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NutzartID")
        Dim UltraGridColumn545 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hiebsflaeche_ha")
        Dim UltraGridColumn546 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_ErhebungsArtID")
        Dim UltraGridColumn547 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_StichprobeFormID")
        Dim UltraGridColumn548 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_AnzProbe")
        Dim UltraGridColumn549 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_Groesse")
        Dim UltraGridColumn550 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_OptimierungsartID")
        Dim UltraGridColumn551 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_SortierungsartID")
        Dim UltraGridColumn552 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_EnergieHolzFlag")
        Dim UltraGridColumn553 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VerfahrensName")
        Dim UltraGridColumn554 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modell")
        Dim UltraGridColumn555 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellHiebID")
        Dim UltraGridColumn556 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellKennung")
        Dim UltraGridColumn557 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellSortierung")
        Dim UltraGridColumn558 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SerieSortKZ")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand89 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Hieb", -1)
        Dim UltraGridColumn559 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jahr")
        Dim UltraGridColumn560 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hieb", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn561 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Variante")
        Dim UltraGridColumn562 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn563 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FaName")
        Dim UltraGridColumn564 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer")
        Dim UltraGridColumn565 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FbName")
        Dim UltraGridColumn566 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHieb")
        Dim UltraGridColumn567 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VarInfo")
        Dim UltraGridColumn568 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinKZ")
        Dim UltraGridColumn569 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Betriebsklasse")
        Dim UltraGridColumn570 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Revier")
        Dim UltraGridColumn571 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Distr")
        Dim UltraGridColumn572 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Abt")
        Dim UltraGridColumn573 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Be")
        Dim UltraGridColumn574 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilflaeche")
        Dim UltraGridColumn575 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKalkulationsart")
        Dim UltraGridColumn576 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DringID")
        Dim UltraGridColumn577 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NutzartID")
        Dim UltraGridColumn578 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hiebsflaeche_ha")
        Dim UltraGridColumn579 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_ErhebungsArtID")
        Dim UltraGridColumn580 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_StichprobeFormID")
        Dim UltraGridColumn581 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_AnzProbe")
        Dim UltraGridColumn582 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M2_Groesse")
        Dim UltraGridColumn583 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_OptimierungsartID")
        Dim UltraGridColumn584 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_SortierungsartID")
        Dim UltraGridColumn585 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("M4_EnergieHolzFlag")
        Dim UltraGridColumn586 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VerfahrensName")
        Dim UltraGridColumn587 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modell")
        Dim UltraGridColumn588 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellHiebID")
        Dim UltraGridColumn589 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellKennung")
        Dim UltraGridColumn590 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModellSortierung")
        Dim UltraGridColumn591 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SerieSortKZ")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand90 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Forstamt", -1)
        Dim UltraGridColumn592 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn593 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDForstamt")
        Dim UltraGridColumn594 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForstamtName")
        Dim UltraGridColumn595 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Staat")
        Dim UltraGridColumn596 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bundesland")
        Dim UltraGridColumn597 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDStaat")
        Dim UltraGridColumn598 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBL")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand91 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Forstbetrieb", -1)
        Dim UltraGridColumn599 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDHerkunft")
        Dim UltraGridColumn600 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDFBNummer")
        Dim UltraGridColumn601 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FB_Name")
        Dim UltraGridColumn602 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DT_Bezeichnung")
        Dim UltraGridColumn603 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BH_Name")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CType(Me.uddHerkunft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddBegrenzungsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddEinheitBezug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddTarifSeillinie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpArbVerf.SuspendLayout()
        CType(Me.ucbLohnform, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbEinsatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbTA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddTeilarbeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUmfang.SuspendLayout()
        CType(Me.nudBHD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbBegr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFLAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbBauB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbHKSB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpZeitlohn.SuspendLayout()
        Me.grpSachMot.SuspendLayout()
        Me.grpSachMan.SuspendLayout()
        CType(Me.uneMSSatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneWZGFakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbZTMietsatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSoKo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLeistung.SuspendLayout()
        CType(Me.ucbAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbLEH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLZuAb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbArbeiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbLZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucbMasch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLK.SuspendLayout()
        CType(Me.ucbLohn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLNKPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFaktMas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddLohnform, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlAdr
        '
        Me.pnlAdr.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlAdr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAdr.Controls.Add(Me.tbUceHiebErsatz)
        Me.pnlAdr.Controls.Add(Me.btncopyVork)
        Me.pnlAdr.Controls.Add(Me.btnNewVork)
        Me.pnlAdr.Controls.Add(Me.btnworkVork)
        Me.pnlAdr.Controls.Add(Me.btnclearVork)
        Me.pnlAdr.Controls.Add(Me.ucbHiebID)
        Me.pnlAdr.Controls.Add(Me.lblHiebID)
        Me.pnlAdr.Controls.Add(Me.ucbHieb)
        Me.pnlAdr.Controls.Add(Me.lblHieb)
        Me.pnlAdr.Controls.Add(Me.ucbAdr)
        Me.pnlAdr.Controls.Add(Me.ucbFB)
        Me.pnlAdr.Controls.Add(Me.lblFB)
        Me.pnlAdr.Controls.Add(Me.txtJahr)
        Me.pnlAdr.Controls.Add(Me.lblHerkunft)
        Me.pnlAdr.Controls.Add(Me.lblJahr)
        Me.pnlAdr.Controls.Add(Me.txtIDHieb)
        Me.pnlAdr.Location = New System.Drawing.Point(8, 8)
        Me.pnlAdr.Name = "pnlAdr"
        Me.pnlAdr.Size = New System.Drawing.Size(989, 64)
        Me.pnlAdr.TabIndex = 133
        '
        'tbUceHiebErsatz
        '
        Me.tbUceHiebErsatz.Location = New System.Drawing.Point(541, 28)
        Me.tbUceHiebErsatz.Name = "tbUceHiebErsatz"
        Me.tbUceHiebErsatz.Size = New System.Drawing.Size(96, 20)
        Me.tbUceHiebErsatz.TabIndex = 140
        Me.tbUceHiebErsatz.Text = "1"
        '
        'btncopyVork
        '
        Me.btncopyVork.BackColor = System.Drawing.SystemColors.Control
        Me.btncopyVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncopyVork.Image = CType(resources.GetObject("btncopyVork.Image"), System.Drawing.Image)
        Me.btncopyVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncopyVork.Location = New System.Drawing.Point(869, 31)
        Me.btncopyVork.Name = "btncopyVork"
        Me.btncopyVork.Size = New System.Drawing.Size(107, 23)
        Me.btncopyVork.TabIndex = 137
        Me.btncopyVork.Text = "  copy &Auswahl"
        Me.btncopyVork.UseVisualStyleBackColor = False
        '
        'btnNewVork
        '
        Me.btnNewVork.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewVork.Image = CType(resources.GetObject("btnNewVork.Image"), System.Drawing.Image)
        Me.btnNewVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewVork.Location = New System.Drawing.Point(754, 7)
        Me.btnNewVork.Name = "btnNewVork"
        Me.btnNewVork.Size = New System.Drawing.Size(107, 23)
        Me.btnNewVork.TabIndex = 136
        Me.btnNewVork.Text = "&neu"
        Me.btnNewVork.UseVisualStyleBackColor = False
        '
        'btnworkVork
        '
        Me.btnworkVork.BackColor = System.Drawing.SystemColors.Control
        Me.btnworkVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnworkVork.Image = CType(resources.GetObject("btnworkVork.Image"), System.Drawing.Image)
        Me.btnworkVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnworkVork.Location = New System.Drawing.Point(754, 32)
        Me.btnworkVork.Name = "btnworkVork"
        Me.btnworkVork.Size = New System.Drawing.Size(107, 23)
        Me.btnworkVork.TabIndex = 5
        Me.btnworkVork.Text = "      &bearbeiten        "
        Me.btnworkVork.UseVisualStyleBackColor = False
        '
        'btnclearVork
        '
        Me.btnclearVork.AccessibleDescription = ""
        Me.btnclearVork.AccessibleName = ""
        Me.btnclearVork.BackColor = System.Drawing.SystemColors.Control
        Me.btnclearVork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclearVork.Image = CType(resources.GetObject("btnclearVork.Image"), System.Drawing.Image)
        Me.btnclearVork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclearVork.Location = New System.Drawing.Point(869, 6)
        Me.btnclearVork.Name = "btnclearVork"
        Me.btnclearVork.Size = New System.Drawing.Size(107, 23)
        Me.btnclearVork.TabIndex = 6
        Me.btnclearVork.Tag = ""
        Me.btnclearVork.Text = "  &clear Auswahl"
        Me.btnclearVork.UseVisualStyleBackColor = False
        '
        'ucbHiebID
        '
        Appearance52.BackColorDisabled = System.Drawing.Color.White
        Appearance52.BackColorDisabled2 = System.Drawing.Color.White
        Appearance52.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.ucbHiebID.Appearance = Appearance52
        Me.ucbHiebID.CheckedListSettings.CheckStateMember = ""
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance54.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbHiebID.DisplayLayout.Appearance = Appearance54
        UltraGridColumn526.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn526.Header.VisiblePosition = 1
        UltraGridColumn526.Width = 60
        UltraGridColumn527.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn527.Header.VisiblePosition = 0
        UltraGridColumn527.Width = 71
        UltraGridColumn528.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn528.Header.VisiblePosition = 2
        UltraGridColumn528.Hidden = True
        UltraGridColumn528.Width = 77
        UltraGridColumn529.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn529.Header.VisiblePosition = 3
        UltraGridColumn530.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn530.Header.VisiblePosition = 4
        UltraGridColumn530.Hidden = True
        UltraGridColumn530.Width = 68
        UltraGridColumn531.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn531.Header.VisiblePosition = 5
        UltraGridColumn532.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn532.Header.VisiblePosition = 6
        UltraGridColumn532.Width = 80
        UltraGridColumn533.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn533.Header.VisiblePosition = 7
        UltraGridColumn533.Width = 60
        UltraGridColumn534.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn534.Header.VisiblePosition = 8
        UltraGridColumn535.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn535.Header.VisiblePosition = 21
        UltraGridColumn535.Width = 50
        UltraGridColumn536.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn536.Header.VisiblePosition = 10
        UltraGridColumn536.Hidden = True
        UltraGridColumn537.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn537.Header.VisiblePosition = 12
        UltraGridColumn537.Hidden = True
        UltraGridColumn538.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn538.Header.VisiblePosition = 13
        UltraGridColumn538.Hidden = True
        UltraGridColumn539.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn539.Header.VisiblePosition = 15
        UltraGridColumn539.Hidden = True
        UltraGridColumn540.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn540.Header.VisiblePosition = 17
        UltraGridColumn540.Hidden = True
        UltraGridColumn541.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn541.Header.VisiblePosition = 19
        UltraGridColumn541.Hidden = True
        UltraGridColumn542.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn542.Header.VisiblePosition = 9
        UltraGridColumn542.Hidden = True
        UltraGridColumn543.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn543.Header.VisiblePosition = 22
        UltraGridColumn543.Hidden = True
        UltraGridColumn544.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn544.Header.VisiblePosition = 23
        UltraGridColumn544.Hidden = True
        UltraGridColumn545.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn545.Header.VisiblePosition = 14
        UltraGridColumn545.Hidden = True
        UltraGridColumn546.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn546.Header.VisiblePosition = 11
        UltraGridColumn546.Hidden = True
        UltraGridColumn546.Width = 64
        UltraGridColumn547.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn547.Header.VisiblePosition = 24
        UltraGridColumn547.Hidden = True
        UltraGridColumn548.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn548.Header.VisiblePosition = 25
        UltraGridColumn548.Hidden = True
        UltraGridColumn549.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn549.Header.VisiblePosition = 26
        UltraGridColumn549.Hidden = True
        UltraGridColumn550.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn550.Header.VisiblePosition = 16
        UltraGridColumn550.Hidden = True
        UltraGridColumn551.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn551.Header.VisiblePosition = 18
        UltraGridColumn551.Hidden = True
        UltraGridColumn552.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn552.Header.VisiblePosition = 20
        UltraGridColumn552.Hidden = True
        UltraGridColumn553.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn553.Header.VisiblePosition = 27
        UltraGridColumn553.Hidden = True
        UltraGridColumn554.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn554.Header.VisiblePosition = 28
        UltraGridColumn555.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn555.Header.VisiblePosition = 29
        UltraGridColumn555.Hidden = True
        UltraGridColumn556.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn556.Header.VisiblePosition = 30
        UltraGridColumn556.Hidden = True
        UltraGridColumn557.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn557.Header.VisiblePosition = 31
        UltraGridColumn557.Hidden = True
        UltraGridColumn558.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn558.Header.VisiblePosition = 32
        UltraGridColumn558.Hidden = True
        UltraGridBand88.Columns.AddRange(New Object() {UltraGridColumn526, UltraGridColumn527, UltraGridColumn528, UltraGridColumn529, UltraGridColumn530, UltraGridColumn531, UltraGridColumn532, UltraGridColumn533, UltraGridColumn534, UltraGridColumn535, UltraGridColumn536, UltraGridColumn537, UltraGridColumn538, UltraGridColumn539, UltraGridColumn540, UltraGridColumn541, UltraGridColumn542, UltraGridColumn543, UltraGridColumn544, UltraGridColumn545, UltraGridColumn546, UltraGridColumn547, UltraGridColumn548, UltraGridColumn549, UltraGridColumn550, UltraGridColumn551, UltraGridColumn552, UltraGridColumn553, UltraGridColumn554, UltraGridColumn555, UltraGridColumn556, UltraGridColumn557, UltraGridColumn558})
        Me.ucbHiebID.DisplayLayout.BandsSerializer.Add(UltraGridBand88)
        Me.ucbHiebID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbHiebID.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHiebID.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHiebID.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.ucbHiebID.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHiebID.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.ucbHiebID.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbHiebID.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbHiebID.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbHiebID.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.ucbHiebID.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbHiebID.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.ucbHiebID.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbHiebID.DisplayLayout.Override.CellAppearance = Appearance11
        Me.ucbHiebID.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbHiebID.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHiebID.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.ucbHiebID.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ucbHiebID.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbHiebID.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.ucbHiebID.DisplayLayout.Override.RowAppearance = Appearance14
        Me.ucbHiebID.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbHiebID.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.ucbHiebID.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbHiebID.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbHiebID.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbHiebID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbHiebID.Location = New System.Drawing.Point(643, 27)
        Me.ucbHiebID.Name = "ucbHiebID"
        Me.ucbHiebID.Size = New System.Drawing.Size(96, 23)
        Me.ucbHiebID.SyncWithCurrencyManager = True
        Me.ucbHiebID.TabIndex = 1
        '
        'lblHiebID
        '
        Me.lblHiebID.BackColor = System.Drawing.SystemColors.Control
        Me.lblHiebID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHiebID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHiebID.Location = New System.Drawing.Point(643, 7)
        Me.lblHiebID.Name = "lblHiebID"
        Me.lblHiebID.Size = New System.Drawing.Size(96, 20)
        Me.lblHiebID.TabIndex = 16
        Me.lblHiebID.Text = "IDHieb"
        Me.lblHiebID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucbHieb
        '
        Appearance16.BackColorDisabled = System.Drawing.Color.White
        Appearance16.BackColorDisabled2 = System.Drawing.Color.White
        Appearance16.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.ucbHieb.Appearance = Appearance16
        Me.ucbHieb.CheckedListSettings.CheckStateMember = ""
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BackColorDisabled = System.Drawing.Color.White
        Appearance17.BackColorDisabled2 = System.Drawing.Color.White
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbHieb.DisplayLayout.Appearance = Appearance17
        UltraGridColumn559.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn559.Header.VisiblePosition = 0
        UltraGridColumn559.Width = 60
        UltraGridColumn560.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn560.Header.VisiblePosition = 1
        UltraGridColumn560.Width = 82
        UltraGridColumn561.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn561.Header.VisiblePosition = 2
        UltraGridColumn561.Width = 59
        UltraGridColumn562.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn562.Header.VisiblePosition = 3
        UltraGridColumn563.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn563.Header.VisiblePosition = 4
        UltraGridColumn563.Width = 141
        UltraGridColumn564.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn564.Header.VisiblePosition = 5
        UltraGridColumn565.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn565.Header.VisiblePosition = 6
        UltraGridColumn565.Width = 195
        UltraGridColumn566.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn566.Header.VisiblePosition = 7
        UltraGridColumn566.Width = 82
        UltraGridColumn567.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn567.Header.VisiblePosition = 8
        UltraGridColumn567.Width = 178
        UltraGridColumn568.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn568.Header.VisiblePosition = 9
        UltraGridColumn568.Width = 49
        UltraGridColumn569.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn569.Header.VisiblePosition = 11
        UltraGridColumn569.Hidden = True
        UltraGridColumn570.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn570.Header.VisiblePosition = 12
        UltraGridColumn570.Hidden = True
        UltraGridColumn571.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn571.Header.VisiblePosition = 13
        UltraGridColumn571.Hidden = True
        UltraGridColumn572.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn572.Header.VisiblePosition = 14
        UltraGridColumn572.Hidden = True
        UltraGridColumn573.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn573.Header.VisiblePosition = 17
        UltraGridColumn573.Hidden = True
        UltraGridColumn574.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn574.Header.VisiblePosition = 15
        UltraGridColumn574.Hidden = True
        UltraGridColumn575.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn575.Header.VisiblePosition = 10
        UltraGridColumn575.Hidden = True
        UltraGridColumn576.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn576.Header.VisiblePosition = 18
        UltraGridColumn576.Hidden = True
        UltraGridColumn577.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn577.Header.VisiblePosition = 19
        UltraGridColumn577.Hidden = True
        UltraGridColumn578.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn578.Header.VisiblePosition = 20
        UltraGridColumn578.Hidden = True
        UltraGridColumn579.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn579.Header.VisiblePosition = 16
        UltraGridColumn579.Hidden = True
        UltraGridColumn579.Width = 77
        UltraGridColumn580.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn580.Header.VisiblePosition = 22
        UltraGridColumn580.Hidden = True
        UltraGridColumn581.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn581.Header.VisiblePosition = 23
        UltraGridColumn581.Hidden = True
        UltraGridColumn582.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn582.Header.VisiblePosition = 25
        UltraGridColumn582.Hidden = True
        UltraGridColumn583.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn583.Header.Caption = "OptimierungsartID"
        UltraGridColumn583.Header.VisiblePosition = 21
        UltraGridColumn583.Hidden = True
        UltraGridColumn584.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn584.Header.VisiblePosition = 24
        UltraGridColumn584.Hidden = True
        UltraGridColumn585.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn585.Header.VisiblePosition = 26
        UltraGridColumn585.Hidden = True
        UltraGridColumn586.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn586.Header.VisiblePosition = 27
        UltraGridColumn586.Hidden = True
        UltraGridColumn587.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn587.Header.VisiblePosition = 28
        UltraGridColumn588.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn588.Header.VisiblePosition = 29
        UltraGridColumn588.Hidden = True
        UltraGridColumn589.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn589.Header.VisiblePosition = 30
        UltraGridColumn589.Hidden = True
        UltraGridColumn590.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn590.Header.VisiblePosition = 31
        UltraGridColumn590.Hidden = True
        UltraGridColumn591.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn591.Header.VisiblePosition = 32
        UltraGridColumn591.Hidden = True
        UltraGridBand89.Columns.AddRange(New Object() {UltraGridColumn559, UltraGridColumn560, UltraGridColumn561, UltraGridColumn562, UltraGridColumn563, UltraGridColumn564, UltraGridColumn565, UltraGridColumn566, UltraGridColumn567, UltraGridColumn568, UltraGridColumn569, UltraGridColumn570, UltraGridColumn571, UltraGridColumn572, UltraGridColumn573, UltraGridColumn574, UltraGridColumn575, UltraGridColumn576, UltraGridColumn577, UltraGridColumn578, UltraGridColumn579, UltraGridColumn580, UltraGridColumn581, UltraGridColumn582, UltraGridColumn583, UltraGridColumn584, UltraGridColumn585, UltraGridColumn586, UltraGridColumn587, UltraGridColumn588, UltraGridColumn589, UltraGridColumn590, UltraGridColumn591})
        Me.ucbHieb.DisplayLayout.BandsSerializer.Add(UltraGridBand89)
        Me.ucbHieb.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbHieb.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHieb.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHieb.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.ucbHieb.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbHieb.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.ucbHieb.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbHieb.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbHieb.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbHieb.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.ucbHieb.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbHieb.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.ucbHieb.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbHieb.DisplayLayout.Override.CellAppearance = Appearance24
        Me.ucbHieb.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbHieb.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbHieb.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Left"
        Me.ucbHieb.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.ucbHieb.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbHieb.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.ucbHieb.DisplayLayout.Override.RowAppearance = Appearance27
        Me.ucbHieb.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbHieb.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.ucbHieb.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbHieb.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbHieb.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbHieb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbHieb.Location = New System.Drawing.Point(541, 27)
        Me.ucbHieb.Name = "ucbHieb"
        Me.ucbHieb.Size = New System.Drawing.Size(96, 23)
        Me.ucbHieb.SyncWithCurrencyManager = True
        Me.ucbHieb.TabIndex = 4
        '
        'lblHieb
        '
        Me.lblHieb.BackColor = System.Drawing.SystemColors.Control
        Me.lblHieb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHieb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHieb.Location = New System.Drawing.Point(541, 7)
        Me.lblHieb.Name = "lblHieb"
        Me.lblHieb.Size = New System.Drawing.Size(96, 20)
        Me.lblHieb.TabIndex = 14
        Me.lblHieb.Text = "Hieb"
        Me.lblHieb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucbAdr
        '
        Appearance3.BackColorDisabled = System.Drawing.Color.White
        Appearance3.BackColorDisabled2 = System.Drawing.Color.White
        Appearance3.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.ucbAdr.Appearance = Appearance3
        Me.ucbAdr.CheckedListSettings.CheckStateMember = ""
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BackColorDisabled = System.Drawing.Color.White
        Appearance4.BackColorDisabled2 = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance4.ForeColorDisabled = System.Drawing.Color.Navy
        Me.ucbAdr.DisplayLayout.Appearance = Appearance4
        UltraGridColumn592.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn592.Header.VisiblePosition = 0
        UltraGridColumn592.Width = 84
        UltraGridColumn593.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn593.Header.VisiblePosition = 1
        UltraGridColumn593.Width = 92
        UltraGridColumn594.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn594.Header.VisiblePosition = 2
        UltraGridColumn594.Width = 215
        UltraGridColumn595.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn595.Header.VisiblePosition = 3
        UltraGridColumn595.Width = 139
        UltraGridColumn596.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn596.Header.VisiblePosition = 4
        UltraGridColumn596.Width = 160
        UltraGridColumn597.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn597.Header.VisiblePosition = 5
        UltraGridColumn597.Hidden = True
        UltraGridColumn597.Width = 58
        UltraGridColumn598.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn598.Header.VisiblePosition = 6
        UltraGridColumn598.Hidden = True
        UltraGridColumn598.Width = 55
        UltraGridBand90.Columns.AddRange(New Object() {UltraGridColumn592, UltraGridColumn593, UltraGridColumn594, UltraGridColumn595, UltraGridColumn596, UltraGridColumn597, UltraGridColumn598})
        Me.ucbAdr.DisplayLayout.BandsSerializer.Add(UltraGridBand90)
        Me.ucbAdr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbAdr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbAdr.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbAdr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.ucbAdr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbAdr.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.ucbAdr.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbAdr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucbAdr.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucbAdr.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.ucbAdr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucbAdr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.ucbAdr.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucbAdr.DisplayLayout.Override.CellAppearance = Appearance35
        Me.ucbAdr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucbAdr.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbAdr.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.TextHAlignAsString = "Left"
        Me.ucbAdr.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.ucbAdr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucbAdr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.ucbAdr.DisplayLayout.Override.RowAppearance = Appearance38
        Me.ucbAdr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucbAdr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.ucbAdr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucbAdr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucbAdr.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucbAdr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucbAdr.Location = New System.Drawing.Point(62, 27)
        Me.ucbAdr.Name = "ucbAdr"
        Me.ucbAdr.Size = New System.Drawing.Size(242, 23)
        Me.ucbAdr.SyncWithCurrencyManager = True
        Me.ucbAdr.TabIndex = 2
        '
        'ucbFB
        '
        Appearance40.BackColorDisabled = System.Drawing.Color.White
        Appearance40.BackColorDisabled2 = System.Drawing.Color.White
        Appearance40.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.ucbFB.Appearance = Appearance40
        Me.ucbFB.CheckedListSettings.CheckStateMember = ""
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance41.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ucbFB.DisplayLayout.Appearance = Appearance41
        UltraGridColumn599.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn599.Header.VisiblePosition = 0
        UltraGridColumn599.Width = 83
        UltraGridColumn600.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn600.Header.VisiblePosition = 1
        UltraGridColumn600.Width = 91
        UltraGridColumn601.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn601.Header.VisiblePosition = 2
        UltraGridColumn601.Width = 187
        UltraGridColumn602.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn602.Header.VisiblePosition = 3
        UltraGridColumn603.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn603.Header.VisiblePosition = 4
        UltraGridBand91.Columns.AddRange(New Object() {UltraGridColumn599, UltraGridColumn600, UltraGridColumn601, UltraGridColumn602, UltraGridColumn603})
        Me.ucbFB.DisplayLayout.BandsSerializer.Add(UltraGridBand91)
        Me.ucbFB.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucbFB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.ucbFB.DisplayLayout.GroupByBox.Appearance = Appearance42
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbFB.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.ucbFB.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucbFB.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.ucbFB.DisplayLayout.MaxColScrollRegions = 1
        Me.ucbFB.DisplayLayout.MaxRowScrollRegions = 1
    End Sub

End Class
