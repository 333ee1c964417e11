Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Excel
Imports Holzernte.Haupt.Factory
Imports System.Data.SqlClient

Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
