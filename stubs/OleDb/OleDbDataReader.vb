' Stand-in for the Jet/ACE OLE DB provider (System.Data.OleDb) on SQLite via Mono.Data.Sqlite:
' OleDbDataReader. Values come back as the .NET types Jet returns, chosen from each column's
' declared (Access) type name; the schema table carries key and autoincrement information.
Imports System.Collections
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Type mapping and value conversion shared by reader and parameters.</summary>
    Friend NotInheritable Class OleDbValues
        Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Public Shared Function LocalPath(p As String) As String
            If String.IsNullOrEmpty(p) Then Return ""
            Return Path.GetFullPath(p.Replace("\"c, "/"c))
        End Function

        ''' <summary>.NET type for a declared column type (Nothing when none is declared).</summary>
        Public Shared Function TypeOfDecl(decl As String) As Type
            Dim d = Regex.Replace(If(decl, ""), "\(.*$", "").Trim().ToUpperInvariant()
            If d.StartsWith("INTEGER PRIMARY") Then d = "INTEGER"
            Select Case d
                Case "" : Return Nothing
                Case "SHORT", "SMALLINT", "INTEGER2" : Return GetType(Short)
                Case "LONG", "INTEGER", "INT", "COUNTER", "AUTOINCREMENT", "INTEGER4" : Return GetType(Integer)
                Case "BYTE", "TINYINT" : Return GetType(Byte)
                Case "SINGLE", "REAL", "FLOAT4" : Return GetType(Single)
                Case "DOUBLE", "FLOAT", "FLOAT8", "NUMBER", "NUMERIC" : Return GetType(Double)
                Case "CURRENCY", "MONEY", "DECIMAL" : Return GetType(Decimal)
                Case "YESNO", "BIT", "BOOLEAN", "LOGICAL" : Return GetType(Boolean)
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP" : Return GetType(DateTime)
                Case "BIGINT" : Return GetType(Long)
                Case "BLOB", "BINARY", "VARBINARY", "LONGBINARY", "IMAGE" : Return GetType(Byte())
            End Select
            Return GetType(String)
        End Function

        Public Shared Function OleDbTypeOf(t As Type) As OleDbType
            If t Is GetType(Short) Then Return OleDbType.SmallInt
            If t Is GetType(Integer) Then Return OleDbType.Integer
            If t Is GetType(Byte) Then Return OleDbType.UnsignedTinyInt
            If t Is GetType(Single) Then Return OleDbType.Single
            If t Is GetType(Double) Then Return OleDbType.Double
            If t Is GetType(Decimal) Then Return OleDbType.Currency
            If t Is GetType(Boolean) Then Return OleDbType.Boolean
            If t Is GetType(DateTime) Then Return OleDbType.Date
            If t Is GetType(Long) Then Return OleDbType.BigInt
            If t Is GetType(Byte()) Then Return OleDbType.LongVarBinary
            Return OleDbType.VarWChar
        End Function

        ''' <summary>Access type name for a .NET type (columns made by SELECT … INTO).</summary>
        Public Shared Function DeclOf(t As Type) As String
            If t Is GetType(Short) Then Return "SHORT"
            If t Is GetType(Integer) OrElse t Is GetType(Long) Then Return "LONG"
            If t Is GetType(Byte) Then Return "BYTE"
            If t Is GetType(Single) Then Return "SINGLE"
            If t Is GetType(Double) Then Return "DOUBLE"
            If t Is GetType(Decimal) Then Return "CURRENCY"
            If t Is GetType(Boolean) Then Return "YESNO"
            If t Is GetType(DateTime) Then Return "DATETIME"
            Return "TEXT(255)"
        End Function

        ''' <summary>Converts a stored value to the column's .NET type.</summary>
        Public Shared Function ToType(v As Object, t As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If t Is Nothing OrElse t Is GetType(Object) OrElse v.GetType() Is t Then Return v
            If t Is GetType(Boolean) Then
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    Dim d As Double
                    If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d <> 0
                    Return String.Equals(s, "True", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(s, "Yes", StringComparison.OrdinalIgnoreCase)
                End If
                Return Convert.ToDouble(v, Inv) <> 0
            End If
            If t Is GetType(DateTime) Then
                If TypeOf v Is String Then Return ParseDate(CStr(v))
                If TypeOf v Is Double OrElse TypeOf v Is Long Then Return DateTime.FromOADate(Convert.ToDouble(v))
                Return Convert.ToDateTime(v, Inv)
            End If
            If t Is GetType(String) Then
                If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(DirectCast(v, Byte()))
                Return Convert.ToString(v, Inv)
            End If
            If t Is GetType(Byte()) Then Return If(TypeOf v Is String, Text.Encoding.UTF8.GetBytes(CStr(v)), v)
            If TypeOf v Is String Then v = ParseNumber(CStr(v))
            If TypeOf v Is Boolean Then v = If(CBool(v), -1, 0)
            Return Convert.ChangeType(v, t, Inv)
        End Function

        Public Shared Function ParseNumber(s As String) As Double
            Dim d As Double
            s = s.Trim()
            If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.GetCultureInfo("de-DE"), d) Then Return d
            Return Double.Parse(s, NumberStyles.Float, CultureInfo.CurrentCulture)
        End Function

        Public Shared Function ParseDate(s As String) As DateTime
            Dim d As DateTime
            If DateTime.TryParseExact(s, {DateFormat, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}, Inv, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParse(s, CultureInfo.GetCultureInfo("de-DE"), DateTimeStyles.None, d) Then Return d
            Return DateTime.Parse(s, Inv)
        End Function

        ''' <summary>Value as bound to SQLite: Yes/No as -1/0, dates as ISO text.</summary>
        Public Shared Function ToStorage(v As Object, t As OleDbType) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            If TypeOf v Is DateTime Then Return CDate(v).ToString(DateFormat, Inv)
            If TypeOf v Is Single Then Return Double.Parse(CSng(v).ToString("R", Inv), Inv)
            If TypeOf v Is Decimal Then Return CDbl(CDec(v))
            If TypeOf v Is String Then
                Dim s = CStr(v)
                Select Case t
                    Case OleDbType.SmallInt, OleDbType.Integer, OleDbType.Single, OleDbType.Double, OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric, OleDbType.TinyInt, OleDbType.UnsignedTinyInt, OleDbType.BigInt
                        Dim d As Double
                        If Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d) OrElse Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
                    Case OleDbType.Boolean
                        Return If(CBool(s), -1, 0)
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                        Return ParseDate(s).ToString(DateFormat, Inv)
                End Select
            End If
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            Return v
        End Function
    End Class

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _cmd As OleDbCommand
        Private ReadOnly _behavior As CommandBehavior
        Private ReadOnly _types() As Type
        Private ReadOnly _names() As String
        Private ReadOnly _rows As New List(Of Object())
        Private ReadOnly _records As Integer
        Private _pos As Integer = -1
        Private _closed As Boolean
        Private ReadOnly _schema As DataTable

        ' All rows are read at once and the SQLite statement is closed, so that a reader the
        ' caller leaves open holds no lock on the file.
        Friend Sub New(cmd As OleDbCommand, inner As SqliteCommand, behavior As CommandBehavior, selectText As String)
            _cmd = cmd : _behavior = behavior
            Using r = inner.ExecuteReader()
                Dim n = r.FieldCount
                ReDim _types(n - 1) : ReDim _names(n - 1)
                While n > 0 AndAlso r.Read()
                    Dim vals(n - 1) As Object
                    For i = 0 To n - 1
                        Try
                            vals(i) = r.GetValue(i)
                        Catch ex As FormatException
                            vals(i) = DBNull.Value ' Mono converts by declared type and rejects text it cannot parse as a date
                        End Try
                    Next
                    _rows.Add(vals)
                End While
                Dim items = SelectItems(selectText)
                For i = 0 To n - 1
                    _names(i) = r.GetName(i)
                    Dim t = OleDbValues.TypeOfDecl(r.GetDataTypeName(i))
                    If t Is Nothing AndAlso items.Count = n Then t = ExpressionType(items(i), selectText)
                    If t Is Nothing Then
                        Dim k = i
                        Dim raw = _rows.Select(Function(v) v(k)).FirstOrDefault(Function(v) Not TypeOf v Is DBNull)
                        If TypeOf raw Is Long Then t = GetType(Integer) Else If raw IsNot Nothing Then t = raw.GetType()
                    End If
                    _types(i) = If(t, GetType(Object))
                Next
                If n > 0 Then _schema = BuildSchema(r.GetSchemaTable())
                _records = r.RecordsAffected
            End Using
            inner.Dispose()
        End Sub

        ' The items of the outer select list, so that aggregates get Jet's result types.
        Private Shared Function SelectItems(sql As String) As List(Of String)
            Dim res As New List(Of String)
            Dim m = Regex.Match(If(sql, ""), "^\s*SELECT\s+(DISTINCT\s+)?(.*?)\s+FROM\b", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then res = OleDbSql.SplitTop(m.Groups(2).Value)
            Return res
        End Function

        Private Function ExpressionType(item As String, sql As String) As Type
            Dim e = Regex.Replace(item.Trim(), "\s+AS\s+\S+$", "", RegexOptions.IgnoreCase)
            Dim m = Regex.Match(e, "^(\w+)\s*\((.*)\)$", RegexOptions.Singleline)
            If Not m.Success Then Return Nothing
            Dim arg = ColumnType(m.Groups(2).Value.Trim(), sql)
            Select Case m.Groups(1).Value.ToUpperInvariant()
                Case "COUNT" : Return GetType(Integer)
                Case "AVG" : Return GetType(Double)
                Case "SUM"
                    If arg Is GetType(Short) OrElse arg Is GetType(Integer) OrElse arg Is GetType(Byte) Then Return GetType(Integer)
                    If arg Is GetType(Decimal) Then Return arg
                    Return GetType(Double)
                Case "MAX", "MIN", "ACC_FIRST", "ACC_LAST" : Return arg
                Case "ACC_ROUND" : Return GetType(Double)
            End Select
            Return Nothing
        End Function

        ' Declared type of a plain [table.]column among the tables named after FROM/JOIN.
        Private Function ColumnType(expr As String, sql As String) As Type
            Dim m = Regex.Match(expr, "^(?:\[?(\w+)\]?\.)?\[?(\w+)\]?$")
            If Not m.Success Then Return Nothing
            Dim tables As New List(Of String)
            If m.Groups(1).Success Then tables.Add(m.Groups(1).Value)
            For Each t As Match In Regex.Matches(sql, "\b(?:FROM|JOIN)[\s(]+\[?(\w+)\]?", RegexOptions.IgnoreCase)
                tables.Add(t.Groups(1).Value)
            Next
            For Each t In tables
                Try
                    For Each ci As DataRow In _cmd.Connection.TableInfo(t).Rows
                        If String.Equals(ci("name").ToString(), m.Groups(2).Value, StringComparison.OrdinalIgnoreCase) Then Return OleDbValues.TypeOfDecl(ci("type").ToString())
                    Next
                Catch ex As Exception
                End Try
            Next
            Return Nothing
        End Function

        Private Function RawValue(i As Integer) As Object
            If _closed OrElse _pos < 0 OrElse _pos >= _rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return _rows(_pos)(i)
        End Function

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _pos < _rows.Count Then _pos += 1
            Return _pos < _rows.Count
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return OleDbValues.ToType(RawValue(ordinal), _types(ordinal))
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            For i = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf RawValue(ordinal) Is DBNull
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _types.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _records
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            For i = 0 To FieldCount - 1
                If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            ' Names are built from the OleDbType member name, such as DBTYPE_INTEGER or
            ' DBTYPE_VARWCHAR, whereas the real reader returns the OLE DB type indicator names,
            ' such as DBTYPE_I4 or DBTYPE_WVARCHAR.
            Return "DBTYPE_" & OleDbValues.OleDbTypeOf(_types(ordinal)).ToString().ToUpperInvariant()
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            ' Whatever is stored is converted, so the text "Yes" or any nonzero number gives True,
            ' whereas the real reader throws InvalidCastException unless the column is a Boolean
            ' one.
            Return CBool(OleDbValues.ToType(RawValue(ordinal), GetType(Boolean)))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Dim b = DirectCast(OleDbValues.ToType(RawValue(ordinal), GetType(Byte())), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return GetString(ordinal)(0)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Dim s = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return CDate(OleDbValues.ToType(RawValue(ordinal), GetType(DateTime)))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            ' The column's text is parsed into a Guid, whereas the real reader requires a GUID
            ' column and throws InvalidCastException otherwise.
            Return New Guid(GetString(ordinal))
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            ' Any stored value that Convert accepts is converted, so a Double column holding 2.5
            ' gives 2 and a text column holding "7" gives 7, whereas the real reader throws
            ' InvalidCastException when the column is not of the type asked for.
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            ' Numbers come back as their invariant-culture text and byte arrays are decoded as
            ' UTF-8, whereas the real reader throws InvalidCastException for a column that is not
            ' a string column.
            Return CStr(OleDbValues.ToType(RawValue(ordinal), GetType(String)))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me, (_behavior And CommandBehavior.CloseConnection) <> 0)
        End Function

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            If (_behavior And CommandBehavior.CloseConnection) <> 0 Then _cmd.Connection.Close()
        End Sub

        ''' <summary>Column metadata as ADO.NET expects it (DataAdapter with AddWithKey, FillSchema,
        ''' CommandBuilder): key columns only when a table's whole primary key is selected.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Return _schema
        End Function

        Private Function BuildSchema(monoSchema As DataTable) As DataTable
            Dim st = monoSchema.Copy()
            For Each c As DataColumn In st.Columns
                c.ReadOnly = False
            Next
            Dim pkCount As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Dim pkSeen As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Dim info(FieldCount - 1) As DataRow
            For i = 0 To FieldCount - 1
                Dim row = st.Rows(i)
                row("DataType") = _types(i)
                row("ProviderType") = CInt(OleDbValues.OleDbTypeOf(_types(i)))
                row("DataTypeName") = GetDataTypeName(i)
                row("BaseCatalogName") = DBNull.Value : row("BaseSchemaName") = DBNull.Value : row("BaseServerName") = DBNull.Value
                row("IsKey") = False : row("IsUnique") = False : row("IsAutoIncrement") = False : row("IsHidden") = False
                row("AllowDBNull") = True
                Dim tbl = row("BaseTableName").ToString(), col = row("BaseColumnName").ToString()
                If tbl = "" OrElse col = "" Then Continue For
                Dim ti = _cmd.Connection.TableInfo(tbl)
                If Not pkCount.ContainsKey(tbl) Then pkCount(tbl) = ti.Select("pk > 0").Length : pkSeen(tbl) = 0
                For Each ci As DataRow In ti.Rows
                    If String.Equals(ci("name").ToString(), col, StringComparison.OrdinalIgnoreCase) Then
                        info(i) = ci
                        If Convert.ToInt64(ci("pk")) > 0 Then pkSeen(tbl) += 1
                        row("AllowDBNull") = Convert.ToInt64(ci("notnull")) = 0 AndAlso Convert.ToInt64(ci("pk")) = 0
                    End If
                Next
            Next
            For i = 0 To FieldCount - 1
                If info(i) Is Nothing OrElse Convert.ToInt64(info(i)("pk")) = 0 Then Continue For
                Dim row = st.Rows(i), tbl = row("BaseTableName").ToString()
                If pkSeen(tbl) <> pkCount(tbl) Then Continue For
                row("IsKey") = True
                row("IsUnique") = pkCount(tbl) = 1
                Dim decl = info(i)("type").ToString().ToUpperInvariant()
                row("IsAutoIncrement") = pkCount(tbl) = 1 AndAlso (decl = "INTEGER" OrElse decl = "COUNTER" OrElse decl = "AUTOINCREMENT")
            Next
            Return st
        End Function
    End Class

End Namespace
