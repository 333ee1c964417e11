Imports Holzernte.StaticFunctions
Imports Holzernte.InfSkGlobalVariables
Partial Public Class formVork
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
End Class 
