''' <summary>
''' Helpers for OleDb queries through clsDB, SQL date and time literal formatting, and looking up
''' the default printer. GetRecord, GetLast and GetMultiLast each build an OleDbCommand on
''' clsDB.DBConnection1 and keep the command and reader in clsDB's shared fields. Any exception's
''' message is shown in a message box, and the reader is closed afterwards. GetLast and GetMultiLast
''' write their query into the module-level strsql and open the connection if it is closed.
''' GetRecord does neither, so the connection must already be open.
''' </summary>
Module Lib_global 'Variablen Global
    Public strIniFileName As String
    Public strsql As String
    Public strmessage As String
    Public strdefprinter As String
    Public dtakt As Date
    Public strDate As String
    Public msgbres As MsgBoxResult
    Public intlast As Integer
    Public i As Integer

    Public stropensavefile As String
    Public Function GetRecord(ByVal strsql As String) As Boolean
        ' Returns True only when the query yields a row; the reader is closed before returning, so
        ' callers learn only whether rows exist.
        GetRecord = False
        Try
            clsDB.sqlCommand = New OleDb.OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader()
            If clsDB.reader.HasRows Then
                GetRecord = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            clsDB.reader.Close()
        End Try

    End Function

    Public Function GetLast(ByVal strID As String, ByVal strTabelle As String) As Integer
        GetLast = 0
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' Column and table names are inserted as given, e.g. GetLast("ID", "T") runs SELECT
            ' Max(ID) AS HIGHEST FROM T ORDER BY Max(ID).
            strsql = "SELECT Max(" & strID & ") AS HIGHEST FROM " & strTabelle & " ORDER BY Max(" & strID & ")"
            clsDB.sqlCommand = New OleDb.OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader()
            clsDB.reader.Read()
            ' On an empty table Max is NULL, so the result stays 0.
            If Not clsDB.reader.IsDBNull(0) Then
                GetLast = clsDB.reader.GetValue(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            clsDB.reader.Close()
        End Try
    End Function
    Public Function GetMultiLast(ByVal strorder As String, ByVal strlast As String, ByVal strTabelle As String, ByVal strhaving As String) As Integer
        GetMultiLast = 0
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' The HAVING condition is inserted verbatim; groups are sorted by the group columns
            ' and then by the maximum, and only the first row is used.
            strsql = "SELECT " & strorder & ", Max( " & strlast & " ) AS WERT FROM " & strTabelle & " GROUP BY " & strorder & " HAVING ( " & strhaving & " ) ORDER BY " & strorder & ", Max( " & strlast & ")"
            clsDB.sqlCommand = New OleDb.OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.reader = clsDB.sqlCommand.ExecuteReader()
            clsDB.reader.Read()
            If clsDB.reader.HasRows Then
                ' The field count follows the number of columns in strorder; with one group
                ' column, WERT is at index 1. Four or more fields leave the result at 0.
                Select Case clsDB.reader.FieldCount
                    Case 1
                        GetMultiLast = clsDB.reader.GetValue(0)
                    Case 2
                        GetMultiLast = clsDB.reader.GetValue(1)
                    Case 3
                        GetMultiLast = clsDB.reader.GetValue(2)
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            clsDB.reader.Close()
        End Try
    End Function
    Public Function getDbDate(ByVal DateString As String)
        getDbDate = Nothing
        If Not IsDBNull(DateString) Then

            If DateString > "" Then
                Dim strDate As String = DateValue(DateString)
                ' Takes the first two characters as day and characters 4–5 as month, and writes
                ' them month-first inside # delimiters.
                getDbDate = "#" & Mid(strDate, 4, 2) & "-" & Left(strDate, 2) & "-" & Right(strDate, 4) & "#"
            Else
                getDbDate = "##"
            End If
        End If
    End Function
    Public Function getDbDateODBC(ByVal DateString As String)
        getDbDateODBC = Nothing
        If Not IsDBNull(DateString) Then

            If DateString > "" Then
                Dim strDate As String = DateValue(DateString)
                ' Keeps the same day/month/year order as the string from DateValue, but inside
                ' single quotes.
                getDbDateODBC = "'" & Left(strDate, 2) & "/" & Mid(strDate, 4, 2) & "/" & Right(strDate, 4) & "'"
            Else
                getDbDateODBC = "''"
            End If
        End If
    End Function

    Public Function getDbTime(ByVal DateString As String)
        getDbTime = Nothing
        If Not IsDBNull(DateString) Then
            If DateString > "" Then
                Dim strDate As String = TimeValue(DateString)
                ' TimeValue normalises the input to a time before it is wrapped in # delimiters.
                getDbTime = "#" & strDate & "#"
            Else
                getDbTime = "##"
            End If
        End If
    End Function


    Public Sub getstandardprinter() 'Holt Standarddrucker
        Dim pd As New System.Drawing.Printing.PrintDocument
        ' The name is set only if the new PrintDocument's printer is the default; otherwise
        ' strdefprinter keeps its earlier value.
        If pd.PrinterSettings.IsDefaultPrinter Then strdefprinter = pd.PrinterSettings.PrinterName
    End Sub
End Module
