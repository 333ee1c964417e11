' Stand-in for the Jet/ACE OLE DB provider (System.Data.OleDb) on SQLite via Mono.Data.Sqlite:
' rewrites the Access SQL that the program sends into SQLite SQL at execution, and registers the
' Access functions SQLite lacks (First, Last, banker's Round).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>One statement after translation.</summary>
    Friend Class OleDbSqlPlan
        Public Text As String          ' SQLite text, parameters named @p1..@pN
        Public ParamCount As Integer
        Public IntoTable As String     ' SELECT … INTO target (Nothing otherwise)
        Public IntoFile As String      ' … IN 'file'
    End Class

    Friend NotInheritable Class OleDbSql
        Private Const Mk As Char = ChrW(1), MkEnd As Char = ChrW(2)
        Private Shared ReadOnly Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        Public Shared Function Translate(sql As String) As OleDbSqlPlan
            Dim plan As New OleDbSqlPlan
            Dim lits As New List(Of String)
            Dim s = Mask(sql, lits).Trim()
            s = Regex.Replace(s, "[;\s]+$", "")
            Dim n = 0
            s = Regex.Replace(s, "\?", Function(m)
                                           n += 1
                                           Return "@p" & n
                                       End Function)
            plan.ParamCount = n
            s = Regex.Replace(s, "^DELETE\s+(\S+\.)?\*\s+FROM\b", "DELETE FROM", Opt)
            s = Regex.Replace(s, "\bTRUE\b", "-1", Opt)
            s = Regex.Replace(s, "\bFALSE\b", "0", Opt)
            s = Regex.Replace(s, "\b(Last|First|Round)\s*\(", "acc_$1(", Opt)
            ' Only date-only #m/d/yyyy# literals are rewritten here, read month first as Jet reads
            ' them. Jet also accepts a time part and other date forms inside #…#, and this rule
            ' leaves those untouched.
            s = Regex.Replace(s, "#(\d{1,2})/(\d{1,2})/(\d{4})#", Function(m) "'" & m.Groups(3).Value & "-" & m.Groups(1).Value.PadLeft(2, "0"c) & "-" & m.Groups(2).Value.PadLeft(2, "0"c) & " 00:00:00'")
            ' Access divides in floating point, also two whole numbers (345/10 is 34.5).
            s = s.Replace("/", "*1.0/")
            ' Jet reads a number run into a keyword ("IDHieb = 5AND …") as two tokens.
            s = Regex.Replace(s, "\b(\d+(?:\.\d+)?)(AND|OR)\b", "$1 $2", Opt)
            If Regex.IsMatch(s, "^(CREATE|ALTER)\s+TABLE\b", Opt) Then
                ' A COUNTER or AUTOINCREMENT column loses any (seed, increment) pair here, so it
                ' numbers from 1 up by one as SQLite's AUTOINCREMENT does. Jet instead starts the
                ' column at the given seed and steps it by the given increment.
                s = Regex.Replace(s, "\b(COUNTER|AUTOINCREMENT)(\s*\(\s*\d+\s*,\s*\d+\s*\))?(\s+PRIMARY\s+KEY)?", "INTEGER PRIMARY KEY AUTOINCREMENT", Opt)
                s = Regex.Replace(s, "\b(YESNO|BIT)\b(?!\s+(NOT\s+NULL\s+)?DEFAULT)", "$1 DEFAULT 0", Opt)
            End If
            If Regex.IsMatch(s, "^UPDATE\b", Opt) Then s = RewriteUpdate(s)
            ' A HAVING without GROUP BY filters the rows for Jet; SQLite would test one arbitrary row.
            Dim hv = Regex.Match(s, "^(SELECT\b.*?)\s+HAVING\s+(.+)$", Opt)
            If hv.Success AndAlso Not Regex.IsMatch(s, "\bGROUP\s+BY\b", Opt) Then
                Dim w = Regex.Match(hv.Groups(1).Value, "^(.*)\s+WHERE\s+(.+)$", Opt)
                s = If(w.Success, w.Groups(1).Value & " WHERE (" & w.Groups(2).Value & ") AND ", hv.Groups(1).Value & " WHERE ") & hv.Groups(2).Value
            End If
            Dim into = Regex.Match(s, "^(SELECT\b.*?)\s+INTO\s+([^\s(]+)(\s+IN\s+" & Mk & "(\d+)" & MkEnd & ")?\s+(FROM\b.*)$", Opt)
            If into.Success Then
                plan.IntoTable = Unmask(into.Groups(2).Value, lits)
                If into.Groups(4).Success Then
                    Dim f = lits(CInt(into.Groups(4).Value))
                    plan.IntoFile = f.Substring(1, f.Length - 2).Replace("''", "'")
                End If
                s = into.Groups(1).Value & " " & into.Groups(5).Value
            End If
            plan.Text = Unmask(s, lits)
            Return plan
        End Function

        ' UPDATE a INNER JOIN b ON c SET … [WHERE w]  →  UPDATE a SET … FROM b WHERE (c) [AND (w)];
        ' the targets of SET lose their table prefix, which SQLite does not accept.
        Private Shared Function RewriteUpdate(s As String) As String
            Dim j = Regex.Match(s, "^UPDATE\s+(\S+)\s+INNER\s+JOIN\s+(\S+)\s+ON\s+(.+?)\s+SET\s+(.+?)(\s+WHERE\s+(.+))?$", Opt)
            Dim target As String, setList As String, tail As String
            If j.Success Then
                target = j.Groups(1).Value : setList = j.Groups(4).Value
                tail = " FROM " & j.Groups(2).Value & " WHERE (" & j.Groups(3).Value & ")" & If(j.Groups(6).Success, " AND (" & j.Groups(6).Value & ")", "")
            Else
                Dim u = Regex.Match(s, "^UPDATE\s+(\S+)\s+SET\s+(.+?)(\s+WHERE\s+.+)?$", Opt)
                If Not u.Success Then Return s
                target = u.Groups(1).Value : setList = u.Groups(2).Value : tail = u.Groups(3).Value
            End If
            Dim parts = SplitTop(setList)
            For i = 0 To parts.Count - 1
                parts(i) = Regex.Replace(parts(i).Trim(), "^[^=\s]+\.([^.=\s]+)\s*=", "$1 =")
            Next
            Return "UPDATE " & target & " SET " & String.Join(", ", parts) & tail
        End Function

        ''' <summary>Splits at commas outside parentheses.</summary>
        Friend Shared Function SplitTop(s As String) As List(Of String)
            Dim res As New List(Of String), depth = 0, start = 0
            For i = 0 To s.Length - 1
                Select Case s(i)
                    Case "("c : depth += 1
                    Case ")"c : depth -= 1
                    Case ","c
                        If depth = 0 Then res.Add(s.Substring(start, i - start)) : start = i + 1
                End Select
            Next
            res.Add(s.Substring(start))
            Return res
        End Function

        ' String literals and [names] are replaced by markers so that the rules leave them alone;
        ' [@name] becomes a positional parameter, as Jet treats it.
        Private Shared Function Mask(sql As String, lits As List(Of String)) As String
            Dim sb As New StringBuilder, i = 0
            While i < sql.Length
                Dim c = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim close = If(c = "["c, "]"c, c)
                    Dim j = i + 1
                    While j < sql.Length
                        If sql(j) = close Then
                            If close <> "]"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = close Then j += 2 : Continue While
                            Exit While
                        End If
                        j += 1
                    End While
                    Dim tok = sql.Substring(i, Math.Min(j + 1, sql.Length) - i)
                    If c = "["c AndAlso tok.StartsWith("[@") Then
                        sb.Append("?"c)
                    Else
                        sb.Append(Mk).Append(lits.Count).Append(MkEnd)
                        lits.Add(tok)
                    End If
                    i = j + 1
                Else
                    sb.Append(c) : i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        Private Shared Function Unmask(s As String, lits As List(Of String)) As String
            Return Regex.Replace(s, Mk & "(\d+)" & MkEnd, Function(m) Literal(lits(CInt(m.Groups(1).Value))))
        End Function

        ' Literals that Jet would coerce by locale: a German date becomes ISO text, a decimal
        ' comma number becomes a number.
        Private Shared Function Literal(tok As String) As String
            If tok(0) <> "'"c Then Return tok
            Dim v = tok.Substring(1, tok.Length - 2)
            Dim m = Regex.Match(v, "^(\d{1,2})\.(\d{1,2})\.(\d{4})( (\d{1,2}):(\d{2})(:(\d{2}))?)?$")
            If m.Success Then
                Dim d = New DateTime(CInt(m.Groups(3).Value), CInt(m.Groups(2).Value), CInt(m.Groups(1).Value))
                If m.Groups(4).Success Then d = d.Add(New TimeSpan(CInt(m.Groups(5).Value), CInt(m.Groups(6).Value), If(m.Groups(8).Success, CInt(m.Groups(8).Value), 0)))
                Return "'" & d.ToString(OleDbValues.DateFormat, CultureInfo.InvariantCulture) & "'"
            End If
            If Regex.IsMatch(v, "^-?\d+,\d+$") Then Return v.Replace(","c, "."c)
            Return tok
        End Function

        Private Shared _registered As Boolean
        Friend Shared Sub RegisterFunctions()
            If _registered Then Return
            _registered = True
            SqliteFunction.RegisterFunction(GetType(AccFirst))
            SqliteFunction.RegisterFunction(GetType(AccLast))
            SqliteFunction.RegisterFunction(GetType(AccRound))
        End Sub
    End Class

    <SqliteFunction(Name:="acc_first", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class AccFirst
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub
        Public Overrides Function Final(contextData As Object) As Object
            Return contextData
        End Function
    End Class

    <SqliteFunction(Name:="acc_last", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class AccLast
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            contextData = args(0)
        End Sub
        Public Overrides Function Final(contextData As Object) As Object
            Return contextData
        End Function
    End Class

    ' Jet's Round rounds half to even.
    <SqliteFunction(Name:="acc_round", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class AccRound
        Inherits SqliteFunction
        ''' <summary>
        ''' With Arguments -1, SQLite may pass any number of arguments, and anything past the second
        ''' is ignored here. Access's Round accepts at most two.
        ''' </summary>
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Dim digits = If(args.Length > 1 AndAlso Not TypeOf args(1) Is DBNull, Convert.ToInt32(args(1)), 0)
            Return Math.Round(Convert.ToDouble(args(0), CultureInfo.InvariantCulture), digits, MidpointRounding.ToEven)
        End Function
    End Class

End Namespace
