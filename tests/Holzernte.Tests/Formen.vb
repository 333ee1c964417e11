''' <summary>
''' Reaches the controls and designer fields of a form as the user reaches them, by name.
''' </summary>
Public Module Formen

    Public Function Teil(ByVal frm As Object, ByVal strName As String) As Object
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        Dim prop = frm.GetType().GetProperty(strName, flags)
        If prop IsNot Nothing Then Return prop.GetValue(frm)
        Return frm.GetType().GetField(strName, flags).GetValue(frm)
    End Function

    ''' <summary>
    ''' Runs sqlite3 on a database file and returns what it prints.
    ''' </summary>
    Public Function Sqlite(ByVal strDatei As String, ByVal strSql As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("sqlite3", """" & strDatei & """ """ & strSql & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strAus As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return strAus.Trim()
    End Function

End Module
