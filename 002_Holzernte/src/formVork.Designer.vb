Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Vorkalkulation"

    Friend WithEvents btnNewVork As System.Windows.Forms.Button
    Friend WithEvents btncopyVork As System.Windows.Forms.Button
    Friend WithEvents txtIDHieb As System.Windows.Forms.TextBox
    Friend WithEvents btncopyLosetbpgvorPreis As System.Windows.Forms.Button
    Friend WithEvents tbpgvorArbeit As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDistrikt As System.Windows.Forms.TextBox
    Friend WithEvents lblDistrikt As System.Windows.Forms.Label
    Friend WithEvents txtAbt As System.Windows.Forms.TextBox
    Friend WithEvents lblAbteilung As System.Windows.Forms.Label
    Friend WithEvents txtUabt As System.Windows.Forms.TextBox
    Friend WithEvents lblBE As System.Windows.Forms.Label
    Friend WithEvents txtRevier As System.Windows.Forms.TextBox
    Friend WithEvents lblRevier As System.Windows.Forms.Label
    Friend WithEvents txtTFL As System.Windows.Forms.TextBox
    Friend WithEvents lblTFL As System.Windows.Forms.Label
    Friend WithEvents txtBKL As System.Windows.Forms.TextBox
    Friend WithEvents lblBKL As System.Windows.Forms.Label
    Friend WithEvents grpVariante As System.Windows.Forms.GroupBox
    Friend WithEvents lblVarinfo As System.Windows.Forms.Label
    Friend WithEvents lblVariante As System.Windows.Forms.Label
    Friend WithEvents uceVariante As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents rtbVarInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents grpModell As System.Windows.Forms.GroupBox
    Friend WithEvents lblModell As System.Windows.Forms.Label
    Friend WithEvents cbModell As System.Windows.Forms.CheckBox
    Friend WithEvents txtModell As System.Windows.Forms.TextBox
    Friend WithEvents grpFl As System.Windows.Forms.GroupBox
    Friend WithEvents lblNutz As System.Windows.Forms.Label
    Friend WithEvents lblDring As System.Windows.Forms.Label
    Friend WithEvents ucbNutz As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbDring As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents grpErh As System.Windows.Forms.GroupBox
    Friend WithEvents lblForm As System.Windows.Forms.Label
    Friend WithEvents ucbForm As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents uceAnzahl As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblAnzahlSP As System.Windows.Forms.Label
    Friend WithEvents ucbRadius As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblm As System.Windows.Forms.Label
    Friend WithEvents lblm2 As System.Windows.Forms.Label
    Friend WithEvents ucbFlaeche As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents uddBA As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrTA As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpArbVerf As System.Windows.Forms.GroupBox
    Friend WithEvents cbSW As System.Windows.Forms.CheckBox
    Friend WithEvents lblLohnform As System.Windows.Forms.Label
    Friend WithEvents ucbLohnform As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblEinsatz As System.Windows.Forms.Label
    Friend WithEvents ucbEinsatz As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblDefArb As System.Windows.Forms.Label
    Friend WithEvents lblArbID As System.Windows.Forms.Label
    Friend WithEvents lblArbIDt As System.Windows.Forms.Label
    Friend WithEvents ucbTA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents grpUmfang As System.Windows.Forms.GroupBox
    Friend WithEvents nudBHD As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblProzent As System.Windows.Forms.Label
    Friend WithEvents ucbBegr As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents nudFLAnt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBaB As System.Windows.Forms.Label

#End Region
End Class
