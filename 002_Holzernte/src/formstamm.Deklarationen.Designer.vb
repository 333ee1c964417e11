Partial Class formstamm
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

    Private dsStamm As New System.Data.DataSet()
    Private parentCol(1) As System.Data.DataColumn
    Private childCol(1) As System.Data.DataColumn
    Private parentCol2(2) As System.Data.DataColumn
    Private childCol2(2) As System.Data.DataColumn
    Private parentCol3(3) As System.Data.DataColumn
    Private childCol3(3) As System.Data.DataColumn
    Private parentCol4(2) As System.Data.DataColumn
    Private childCol4(2) As System.Data.DataColumn
    Private strfield As String = ""
    Private strvalue As String = ""
    Private stradd As String = ""
    Private strhaving As String = ""
    Private blnfirstsort As Boolean = False
    Private blnedit As Boolean = False
    Private blneditsort As Boolean = False
    Private blnvalue As Boolean = False
    Private blnnewGutQualBA As Boolean = False
    Private blnnewGutIL As Boolean = False
    Private blnnewGutStamm As Boolean = False
    Private blnnewGutBHD As Boolean = False
    Private blnnewgut As Boolean = False
    Private blnkollPr As Boolean = False
    Private blnnewBHD As Boolean = False
    Private blnILsave As Boolean = False
    Private blnexitsavesorti As Boolean = False
    Private blnnewSorti As Boolean = False
    Private blnnewpreis As Boolean = False
    Private blnproofpreis As Boolean = False
    Private blnnewTA As Boolean = False
    Private intVerfHerkunft As Integer = 0
    Private intVerf As Integer = 0
    Private intTA As Integer = 0
    Private intGueteKoll As Integer = 0
    Private intkollsum As Integer = 0
    Private intILsum As Integer = 0
    Private introws As Integer = 0
    Private intHKSSO As Integer = 0
    Private intGute As Integer = 0
    Private intfirstgut As Integer = 0
    Private intlastgut As Integer = 0
    Private intArbID As Integer = 0
    Private intEinsatz As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region


End Class
