Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

#Region "Windows Form-Designer generierter Code"

#End Region


End Class
