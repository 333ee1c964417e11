Partial Class formadmin
    Inherits System.Windows.Forms.Form

    Friend WithEvents ugrGuete As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddHKSSorte As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnPrinttbpgGuete As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgGuete As System.Windows.Forms.Button
    Friend WithEvents ugrTeilarbeit As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgTeilarbeit As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgTeilarbeit As System.Windows.Forms.Button
    Friend WithEvents ugrBenutz As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgBenutz As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgBenutz As System.Windows.Forms.Button
    Friend WithEvents uddUGRP As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrBaumzu As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddBaGrNbLb As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddBDAT As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddHoehenkurve As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddBHDKurve As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEST1 As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEST2 As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddGewicht As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddmRdmBHD As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddEholz As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddFormigkeit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddSchaftform As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddAufarbeitungszopf As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddNvDerbholz As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddAstDurchmesser As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddHoehenstufe As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddRinde As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnPrinttbpgBaumzu As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgBaumzu As System.Windows.Forms.Button
    Friend WithEvents utxtpass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents uddEHMenge As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents tbpgAbschlag As System.Windows.Forms.TabPage
    Friend WithEvents btnPrinttbpgAbschlag As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgAbschlag As System.Windows.Forms.Button
    Friend WithEvents uddEHAbschlag As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddGuete As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddGQual As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents tbctrladmin As System.Windows.Forms.TabControl
    Friend WithEvents tbpgMWST As System.Windows.Forms.TabPage
    Friend WithEvents tbpgZahlbed As System.Windows.Forms.TabPage
    Friend WithEvents btnPrinttbpgZahlbed As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgZahlbed As System.Windows.Forms.Button
    Friend WithEvents ugrZahlbed As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
