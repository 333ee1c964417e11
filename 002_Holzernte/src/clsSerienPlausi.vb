Imports System.Data.OleDb

''' <summary>
''' Plausibilitätsprüfung eines Serienhiebs vor den Modulen M3 (Güten), M4 (Lose) und M5 (Preise).
''' Fehler und Hinweise sammelt GetErrorListObject; der Aufrufer leert die Listen nach jedem Schritt.
''' </summary>
Public Class clsSerienPlausi

    Private strSprache As String
    Private oErrorList As New clsHEError

    ''' <summary>strSprachKuerzel: Sprachspalte der Baumartnamen in den Meldungen (z.B. Germ).</summary>
    Public Sub New(ByVal strSprachKuerzel As String)
        strSprache = strSprachKuerzel
    End Sub

    Public ReadOnly Property GetErrorListObject() As clsHEError
        Get
            Return oErrorList
        End Get
    End Property

    ''' <summary>
    ''' Jedes Baumarten-Kollektiv des Hiebs braucht Gütevorgaben (M3GueteStamm, M3GueteBHD oder M3GueteIL).
    ''' </summary>
    Public Function CheckGueten(ByVal intHiebID As Integer) As Boolean
        For Each rowKoll As DataRow In GetKollektive(intHiebID).Rows
            Dim intAnzahl As Integer = 0
            For Each strTabelle As String In New String() {"M3GueteStamm", "M3GueteBHD", "M3GueteIL"}
                intAnzahl += Anzahl("SELECT COUNT(*) FROM " & strTabelle & " WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?", _
                                    intHiebID, rowKoll("IDBa"), rowKoll("IDKollektiv"))
            Next
            If intAnzahl = 0 Then oErrorList.FehlerHinzufügen("M3; Hieb " & CStr(intHiebID) & ": keine Güten für " & Kollektiv(rowKoll))
        Next
        Return oErrorList.GetFehlerliste.Count = 0
    End Function

    ''' <summary>
    ''' Jedes Baumarten-Kollektiv des Hiebs braucht Lose (M4Los).
    ''' </summary>
    Public Function CheckLos(ByVal intHiebID As Integer) As Boolean
        For Each rowKoll As DataRow In GetKollektive(intHiebID).Rows
            If Anzahl("SELECT COUNT(*) FROM M4Los WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?", _
                      intHiebID, rowKoll("IDBa"), rowKoll("IDKollektiv")) = 0 Then
                oErrorList.FehlerHinzufügen("M4; Hieb " & CStr(intHiebID) & ": keine Lose für " & Kollektiv(rowKoll))
            End If
        Next
        Return oErrorList.GetFehlerliste.Count = 0
    End Function

    ''' <summary>
    ''' Jedes Los (IDLosNr > 0) braucht einen Holzpreis (M5Holzpreise). Ein Los ohne Preis ist mit
    ''' FehlenderPreisIstFehler ein Fehler, sonst ein Hinweis; ein Hieb ohne Lose ist immer ein Fehler.
    ''' </summary>
    Public Function CheckPreise(ByVal FehlenderPreisIstFehler As Boolean, ByVal intHiebID As Integer) As Boolean
        Dim tblLose As DataTable = Lesen("SELECT IDBa, IDKollektiv, IDLosNr FROM M4Los WHERE IDHieb = ? AND IDLosNr > 0 ORDER BY IDBa, IDKollektiv, IDLosNr", intHiebID)
        If tblLose.Rows.Count = 0 Then oErrorList.FehlerHinzufügen("M5; Hieb " & CStr(intHiebID) & ": keine Lose, keine Preise")
        For Each rowLos As DataRow In tblLose.Rows
            If Anzahl("SELECT COUNT(*) FROM M5Holzpreise WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ?", _
                      intHiebID, rowLos("IDBa"), rowLos("IDKollektiv"), rowLos("IDLosNr")) = 0 Then
                Dim strText As String = "M5; Hieb " & CStr(intHiebID) & ": kein Preis für " & Kollektiv(rowLos) & ", Los " & CStr(rowLos("IDLosNr"))
                If FehlenderPreisIstFehler Then oErrorList.FehlerHinzufügen(strText) Else oErrorList.HinweisHinzufügen(strText)
            End If
        Next
        Return oErrorList.GetFehlerliste.Count = 0
    End Function

    ''' <summary>
    ''' Baumarten-Kollektive des Hiebs; ein Hieb ohne Kollektiv ist ein Fehler.
    ''' </summary>
    Private Function GetKollektive(ByVal intHiebID As Integer) As DataTable
        Dim tblKoll As DataTable = Lesen("SELECT IDBa, IDKollektiv FROM M2BaKollInfo WHERE IDHieb = ? ORDER BY IDBa, IDKollektiv", intHiebID)
        If tblKoll.Rows.Count = 0 Then oErrorList.FehlerHinzufügen("Hieb " & CStr(intHiebID) & ": keine Baumarten-Kollektive")
        Return tblKoll
    End Function

    Private Function Kollektiv(ByVal row As DataRow) As String
        Return "Baumart " & FnGetBaumartName(CShort(row("IDBa")), strSprache) & ", Kollektiv " & CStr(row("IDKollektiv"))
    End Function

    Private Function Anzahl(ByVal strSQL As String, ByVal ParamArray objWerte() As Object) As Integer
        Return CInt(Lesen(strSQL, objWerte).Rows(0)(0))
    End Function

    ''' <summary>Abfrage auf die Hieb-Datenbank; die Werte werden der Reihe nach an die ? gebunden.</summary>
    Private Function Lesen(ByVal strSQL As String, ByVal ParamArray objWerte() As Object) As DataTable
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Dim cmd As New OleDbCommand(strSQL, clsGlobal.cnnDbHieb)
        For Each objWert As Object In objWerte
            cmd.Parameters.AddWithValue("?", objWert)
        Next
        Dim tbl As New DataTable
        Dim adapter As New OleDbDataAdapter(cmd)
        adapter.Fill(tbl)
        Return tbl
    End Function

End Class
