' Stand-in for the Jet/ACE OLE DB provider (System.Data.OleDb) on SQLite via Mono.Data.Sqlite:
' OleDbCommand, OleDbParameter, OleDbParameterCollection. The Access SQL stays as given and is
' translated at execution (OleDbSql); "?" parameters bind by position, names are ignored.
Imports System.Collections
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand
        Implements ICloneable

        Private _text As String = ""
        Private _conn As OleDbConnection
        Private _tx As OleDbTransaction
        Private ReadOnly _params As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            _text = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            _text = cmdText : _conn = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            _text = cmdText : _conn = connection : _tx = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _conn
            End Get
            Set(value As OleDbConnection)
                _conn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _conn
            End Get
            Set(value As DbConnection)
                _conn = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _tx
            End Get
            Set(value As OleDbTransaction)
                _tx = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _tx
            End Get
            Set(value As DbTransaction)
                _tx = DirectCast(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Cancel does nothing in this stub, so a running statement is not interrupted, while the
        ''' real OleDbCommand asks the provider to cancel it.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim c As New OleDbCommand(_text, _conn, _tx) With {.CommandType = CommandType, .CommandTimeout = CommandTimeout, .UpdatedRowSource = UpdatedRowSource}
            For Each p As OleDbParameter In _params
                c.Parameters.Add(DirectCast(p.Clone(), OleDbParameter))
            Next
            Return c
        End Function

        Private Function Plan() As OleDbSqlPlan
            If _conn Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            If _conn.State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            ' A saved query is read as a view of that name.
            Dim text = If(CommandType = CommandType.StoredProcedure, "SELECT * FROM [" & _text & "]", _text)
            Dim p = OleDbSql.Translate(text)
            If p.ParamCount > _params.Count Then Throw New OleDbException("No value given for one or more required parameters.")
            Return p
        End Function

        Private Function Make(text As String, count As Integer) As SqliteCommand
            Dim c = _conn.Inner.CreateCommand()
            c.CommandText = text
            c.CommandTimeout = CommandTimeout
            ' With no Transaction set on the command, this stub silently uses the connection's
            ' active transaction. The real OleDbCommand throws InvalidOperationException when the
            ' connection has a pending local transaction that the command's Transaction does not
            ' name.
            Dim tx = If(_tx, _conn.ActiveTransaction)
            If tx IsNot Nothing AndAlso tx.Inner IsNot Nothing Then c.Transaction = tx.Inner
            For i = 0 To count - 1
                Dim p = _params(i)
                ' Only the value and OleDbType of each parameter reach SQLite. Direction, Size,
                ' Precision and Scale are not used, so output and return-value parameters are
                ' never filled back in this stub, unlike the real provider.
                c.Parameters.Add(New SqliteParameter("@p" & (i + 1), OleDbValues.ToStorage(p.Value, p.OleDbType)))
            Next
            Return c
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim p = Plan()
            Try
                If p.IntoTable IsNot Nothing Then Return SelectInto(p)
                Using c = Make(p.Text, p.ParamCount)
                    Dim n = c.ExecuteNonQuery()
                    If Not Regex.IsMatch(p.Text, "^\s*(CREATE|ALTER|DROP)\b", RegexOptions.IgnoreCase) Then Return n
                    _conn.ColumnCache.Clear()
                    Return 0
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ' SELECT … INTO t [IN 'file']: the new table gets the Access types of the selected columns.
        Private Function SelectInto(p As OleDbSqlPlan) As Integer
            Dim target = "[" & p.IntoTable.Trim("["c, "]"c) & "]"
            If p.IntoFile IsNot Nothing Then
                Using a = Make("ATTACH DATABASE @f AS acc_in", 0)
                    a.Parameters.Add(New SqliteParameter("@f", OleDbValues.LocalPath(p.IntoFile)))
                    a.ExecuteNonQuery()
                End Using
                target = "acc_in." & target
            End If
            Try
                Dim cols As New List(Of String)
                Using c = Make(p.Text, p.ParamCount)
                    Using r As New OleDbDataReader(Me, c, CommandBehavior.Default, p.Text)
                        For i = 0 To r.FieldCount - 1
                            cols.Add("[" & r.GetName(i) & "] " & OleDbValues.DeclOf(r.GetFieldType(i)))
                        Next
                    End Using
                End Using
                Using c = Make("CREATE TABLE " & target & " (" & String.Join(", ", cols) & ")", 0)
                    c.ExecuteNonQuery()
                End Using
                Using c = Make("INSERT INTO " & target & " " & p.Text, p.ParamCount)
                    Return c.ExecuteNonQuery()
                End Using
            Finally
                _conn.ColumnCache.Clear()
                If p.IntoFile IsNot Nothing Then
                    Using d = Make("DETACH DATABASE acc_in", 0)
                        d.ExecuteNonQuery()
                    End Using
                End If
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteReader()
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim p = Plan()
            Try
                If p.IntoTable IsNot Nothing Then SelectInto(p) : p = OleDbSql.Translate("SELECT 1 WHERE 0")
                Dim c = Make(p.Text, p.ParamCount)
                Return New OleDbDataReader(Me, c, behavior, p.Text)
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter
        Implements ICloneable

        Private _type As OleDbType = OleDbType.VarWChar
        Private _typeSet As Boolean
        Private _value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name : Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType)
            ParameterName = name : OleDbType = dataType
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer, sourceColumn As String)
            Me.New(name, dataType, size)
            Me.SourceColumn = sourceColumn
        End Sub

        Public Property OleDbType As OleDbType
            Get
                If Not _typeSet AndAlso _value IsNot Nothing AndAlso Not TypeOf _value Is DBNull Then Return OleDbValues.OleDbTypeOf(_value.GetType())
                Return _type
            End Get
            Set(value As OleDbType)
                _type = value : _typeSet = True
            End Set
        End Property

        ''' <summary>
        ''' This stub maps only the listed OleDbTypes, and any other type reports DbType.String. The
        ''' real OleDbParameter maps more of them, for example OleDbType.BigInt to DbType.Int64 and
        ''' OleDbType.Decimal to DbType.Decimal.
        ''' </summary>
        Public Overrides Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.Single : Return DbType.Single
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : Return DbType.DateTime
                    Case OleDbType.Currency : Return DbType.Currency
                End Select
                Return DbType.String
            End Get
            Set(value As DbType)
                Select Case value
                    Case DbType.Int16 : OleDbType = OleDbType.SmallInt
                    Case DbType.Int32 : OleDbType = OleDbType.Integer
                    Case DbType.Single : OleDbType = OleDbType.Single
                    Case DbType.Double : OleDbType = OleDbType.Double
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case DbType.Date, DbType.DateTime : OleDbType = OleDbType.Date
                    Case DbType.Currency, DbType.Decimal : OleDbType = OleDbType.Currency
                    Case Else : OleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _typeSet = False : _type = OleDbType.VarWChar
        End Sub

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Precision As Byte
        Public Overrides Property Scale As Byte

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim p = DirectCast(MemberwiseClone(), OleDbParameter)
            Return p
        End Function

        Public Overrides Function ToString() As String
            Return ParameterName
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _list As New List(Of OleDbParameter)

        Friend Sub New()
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _list
            End Get
        End Property

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _list(index)
            End Get
            Set(value As OleDbParameter)
                _list(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(name As String) As OleDbParameter
            Get
                Return _list(RequireIndex(name))
            End Get
            Set(value As OleDbParameter)
                _list(RequireIndex(name)) = value
            End Set
        End Property

        Private Function RequireIndex(name As String) As Integer
            Dim i = IndexOf(name)
            If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & name & "' is not contained by this OleDbParameterCollection.")
            Return i
        End Function

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            _list.Add(value)
            Return value
        End Function

        ''' <summary>
        ''' Nothing is added to the list as is in this stub. The real OleDbParameterCollection
        ''' throws ArgumentNullException for a null value and rejects a parameter already held by
        ''' another collection.
        ''' </summary>
        Public Overrides Function Add(value As Object) As Integer
            _list.Add(DirectCast(value, OleDbParameter))
            Return _list.Count - 1
        End Function

        Public Overloads Function Add(name As String, dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function

        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size))
        End Function

        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, sourceColumn))
        End Function

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _list.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _list.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_list, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _list.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _list(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _list(RequireIndex(parameterName))
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _list.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _list.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _list.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _list.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _list.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _list.RemoveAt(RequireIndex(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _list(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _list(RequireIndex(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

End Namespace
