Partial Class formadmin
    Inherits System.Windows.Forms.Form

    Friend WithEvents uddELDATBA As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents tbpgBL As System.Windows.Forms.TabPage
    Friend WithEvents tbpgLandSpez As System.Windows.Forms.TabPage
    Friend WithEvents tbpgMasch As System.Windows.Forms.TabPage
    Friend WithEvents tbpgLHStd As System.Windows.Forms.TabPage
    Friend WithEvents tbpgLHTarif As System.Windows.Forms.TabPage
    Friend WithEvents tbpgLHNeben As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTarSeil As System.Windows.Forms.TabPage
    Friend WithEvents uddELDATBL As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnPrinttbpgBL As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgBL As System.Windows.Forms.Button
    Friend WithEvents ugrBL As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraDropDown1 As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGridExcelExporter2 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents ugrLaenderSpez As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddStaat As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddBL As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnPrinttbpgLS As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgLS As System.Windows.Forms.Button
    Friend WithEvents ugrMasch As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uddForstamt As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents btnPrinttbpgMasch As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgMasch As System.Windows.Forms.Button
    Friend WithEvents ugrLohnStunde As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgLohnStd As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgLohnStd As System.Windows.Forms.Button
    Friend WithEvents uddEinheitLohn As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ugrLohnTarif As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgLHTarif As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgLHTarif As System.Windows.Forms.Button
    Friend WithEvents ugrLohnNK As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgLHNK As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgLHNK As System.Windows.Forms.Button
    Friend WithEvents ugrTarifSeillinie As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnPrinttbpgTSL As System.Windows.Forms.Button
    Friend WithEvents btnExceltbpgTSL As System.Windows.Forms.Button
End Class
