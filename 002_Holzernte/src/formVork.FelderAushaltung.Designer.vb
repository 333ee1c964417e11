Partial Class formVork
    Inherits System.Windows.Forms.Form

    Friend WithEvents ucbgut41 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut32 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbgut22 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucbePr4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbePr3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbePr2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblTeilk As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbl2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ugrGutIL As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblGutQual As System.Windows.Forms.Label
    Friend WithEvents ucbgutQual As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents uddGutIL As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrGute As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddGutGuete As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents lblBag As System.Windows.Forms.Label
    Friend WithEvents grpAushaltung As System.Windows.Forms.GroupBox
    Friend WithEvents lblAufarbz As System.Windows.Forms.Label
    Friend WithEvents lblbBHD1 As System.Windows.Forms.Label
    Friend WithEvents lblbBHD2 As System.Windows.Forms.Label
    Friend WithEvents lblKroneNz As System.Windows.Forms.Label
    Friend WithEvents lblStPr As System.Windows.Forms.Label
    Friend WithEvents ucbeTransl As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblxLangbis As System.Windows.Forms.Label
    Friend WithEvents lblXHolz As System.Windows.Forms.Label
    Friend WithEvents lblTransp As System.Windows.Forms.Label
    Friend WithEvents ucbeKroneNz As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeBHDb As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeBHDv As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBHDbG As System.Windows.Forms.Label
    Friend WithEvents lblBHDvG As System.Windows.Forms.Label
    Friend WithEvents lblStamm As System.Windows.Forms.Label
    Friend WithEvents lblkrpr As System.Windows.Forms.Label
    Friend WithEvents lblKronbr As System.Windows.Forms.Label
    Friend WithEvents ucbeStpr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ucbeStLang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblStLang As System.Windows.Forms.Label
    Friend WithEvents ucbexlang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucbeKrBr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblmHoeh As System.Windows.Forms.Label
    Friend WithEvents ucbGutBA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblmHoeheG As System.Windows.Forms.Label
    Friend WithEvents btnchoosetbpgvorkgut As System.Windows.Forms.Button
    Friend WithEvents btnworktbpgVorkGut As System.Windows.Forms.Button
    Friend WithEvents btnSavetbpgvorkgut As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgvorkgut As System.Windows.Forms.Button

End Class
