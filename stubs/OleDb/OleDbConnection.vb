' Stand-in for the Jet/ACE OLE DB provider (System.Data.OleDb) on SQLite via Mono.Data.Sqlite:
' OleDbConnection, OleDbTransaction, OleDbConnectionStringBuilder, OleDbException. The file named
' by "Data Source" (or by the connection string inside a "File Name=….udl") is a SQLite file.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection
        Implements ICloneable

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Inner As SqliteConnection
        Friend ActiveTransaction As OleDbTransaction
        Friend ReadOnly ColumnCache As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                ' Any string is accepted here, whether the connection is open or closed, whereas
                ' the real OleDbConnection parses and validates it and throws
                ' InvalidOperationException when the connection string is changed on an open
                ' connection.
                _connectionString = If(value, "")
            End Set
        End Property

        Private Function Keys() As OleDbConnectionStringBuilder
            Dim b As New OleDbConnectionStringBuilder(_connectionString)
            If b.FileName <> "" AndAlso File.Exists(OleDbValues.LocalPath(b.FileName)) Then
                ' A data link file: the line that is not a comment or the [oledb] header holds the string.
                For Each line In File.ReadAllLines(OleDbValues.LocalPath(b.FileName))
                    Dim t = line.Trim()
                    If t <> "" AndAlso Not t.StartsWith(";") AndAlso Not t.StartsWith("[") Then Return New OleDbConnectionStringBuilder(t)
                Next
            End If
            Return b
        End Function

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Keys().DataSource
            End Get
        End Property

        Public ReadOnly Property Provider As String
            Get
                Return Keys().Provider
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed value that is returned even while the connection is closed,
                ' whereas the real class reports the version the provider gives and throws
                ' InvalidOperationException on a closed connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim path = OleDbValues.LocalPath(DataSource)
            If path = "" OrElse Not File.Exists(path) Then Throw New OleDbException("Could not find file '" & path & "'.")
            OleDbSql.RegisterFunctions()
            Try
                Inner = New SqliteConnection("Data Source=" & path & ";Version=3;Journal Mode=WAL;Default Timeout=15")
                Inner.Open()
                Pragma("PRAGMA busy_timeout=15000")
                Pragma("PRAGMA journal_mode=WAL")
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            ColumnCache.Clear()
            _state = ConnectionState.Open
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Private Sub Pragma(text As String)
            Try
                Using c = Inner.CreateCommand()
                    c.CommandText = text
                    c.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
            End Try
        End Sub

        Public Overrides Sub Close()
            If _state = ConnectionState.Closed Then Return
            If ActiveTransaction IsNot Nothing Then ActiveTransaction.Rollback()
            Inner.Close()
            Inner.Dispose()
            Inner = Nothing
            _state = ConnectionState.Closed
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return BeginTransaction(IsolationLevel.ReadCommitted)
        End Function

        Public Shadows Function BeginTransaction(isolationLevel As IsolationLevel) As OleDbTransaction
            Return DirectCast(BeginDbTransaction(isolationLevel), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
            If ActiveTransaction IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            ' The isolation level is only stored and handed back through the transaction's
            ' IsolationLevel property, and the SQLite transaction is begun without it, whereas the
            ' real class passes the level on to the provider.
            ActiveTransaction = New OleDbTransaction(Me, Inner.BeginTransaction(), isolationLevel)
            Return ActiveTransaction
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New OleDbConnection(_connectionString)
        End Function

        ''' <summary>PRAGMA table_info of a table (cached): name, type, notnull, pk.</summary>
        Friend Function TableInfo(table As String) As DataTable
            Dim dt As DataTable = Nothing
            If ColumnCache.TryGetValue(table, dt) Then Return dt
            dt = New DataTable()
            Using c = Inner.CreateCommand()
                c.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                Using r = c.ExecuteReader()
                    dt.Load(r)
                End Using
            End Using
            ColumnCache(table) = dt
            Return dt
        End Function

        Public Overrides Function GetSchema() As DataTable
            ' MetaDataCollections is not one of the two collections served below, so this overload
            ' ends in ArgumentException here, whereas the real class returns the table of
            ' available collections.
            Return GetSchema("MetaDataCollections")
        End Function

        Public Overrides Function GetSchema(collectionName As String) As DataTable
            Return GetSchema(collectionName, Nothing)
        End Function

        Public Overrides Function GetSchema(collectionName As String, restrictionValues() As String) As DataTable
            Select Case collectionName.ToUpperInvariant()
                Case "TABLES" : Return SchemaTables(restrictionValues, False)
                Case "COLUMNS" : Return SchemaTables(restrictionValues, True)
            End Select
            Throw New ArgumentException("The requested collection (" & collectionName & ") is not defined.")
        End Function

        Public Function GetOleDbSchemaTable(schema As Guid, restrictions() As Object) As DataTable
            Dim r = If(restrictions Is Nothing, Nothing, Array.ConvertAll(restrictions, Function(o) If(o Is Nothing, Nothing, o.ToString())))
            ' Only the Tables and Columns rowsets are served, with fewer columns than the real
            ' provider's rowsets and with catalog and schema always null, and any other schema
            ' GUID throws ArgumentException, whereas the real provider serves many more rowsets.
            If schema = OleDbSchemaGuid.Tables Then Return SchemaTables(r, False)
            If schema = OleDbSchemaGuid.Columns Then Return SchemaTables(r, True)
            Throw New ArgumentException("Schema not supported by the stand-in.")
        End Function

        ' Restrictions as OLE DB orders them: catalog, schema, table, then table type or column name.
        Private Function SchemaTables(restr() As String, columns As Boolean) As DataTable
            Dim dt As New DataTable(If(columns, "Columns", "Tables"))
            For Each n In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", If(columns, "COLUMN_NAME", "TABLE_TYPE")}
                dt.Columns.Add(n, GetType(String))
            Next
            If columns Then
                dt.Columns.Add("ORDINAL_POSITION", GetType(Long))
                dt.Columns.Add("IS_NULLABLE", GetType(Boolean))
                dt.Columns.Add("DATA_TYPE", GetType(Integer))
                dt.Columns.Add("TYPE_NAME", GetType(String))
            End If
            Dim want = Function(k As Integer, v As String) restr Is Nothing OrElse restr.Length <= k OrElse String.IsNullOrEmpty(restr(k)) OrElse String.Equals(restr(k), v, StringComparison.OrdinalIgnoreCase)
            Dim names As New List(Of String)
            Using c = Inner.CreateCommand()
                c.CommandText = "SELECT name, type FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%' ORDER BY name"
                Using r = c.ExecuteReader()
                    While r.Read()
                        Dim typ = If(r.GetString(1) = "view", "VIEW", "TABLE")
                        If columns Then
                            names.Add(r.GetString(0))
                        ElseIf want(2, r.GetString(0)) AndAlso want(3, typ) Then
                            dt.Rows.Add(Nothing, Nothing, r.GetString(0), typ)
                        End If
                    End While
                End Using
            End Using
            For Each t In names
                If Not want(2, t) Then Continue For
                For Each ci As DataRow In TableInfo(t).Rows
                    Dim cn = ci("name").ToString()
                    If Not want(3, cn) Then Continue For
                    Dim ty = OleDbValues.TypeOfDecl(ci("type").ToString())
                    dt.Rows.Add(Nothing, Nothing, t, cn, CLng(ci("cid")) + 1, Convert.ToInt64(ci("notnull")) = 0, CInt(OleDbValues.OleDbTypeOf(ty)), ci("type").ToString())
                Next
            Next
            Return dt
        End Function
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _conn As OleDbConnection
        Private ReadOnly _level As IsolationLevel
        Friend Inner As SqliteTransaction

        Friend Sub New(conn As OleDbConnection, inner As SqliteTransaction, level As IsolationLevel)
            _conn = conn : Me.Inner = inner : _level = level
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return If(Inner Is Nothing, Nothing, _conn)
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _level
            End Get
        End Property

        Public Overrides Sub Commit()
            Finish(True)
        End Sub

        Public Overrides Sub Rollback()
            Finish(False)
        End Sub

        Private Sub Finish(commit As Boolean)
            If Inner Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Try
                If commit Then Inner.Commit() Else Inner.Rollback()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            Finally
                Inner = Nothing
                _conn.ActiveTransaction = Nothing
                _conn.ColumnCache.Clear()
            End Try
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Inner IsNot Nothing Then Rollback()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Private Property Key(name As String) As String
            Get
                Dim v As Object = Nothing
                Return If(TryGetValue(name, v), Convert.ToString(v), "")
            End Get
            Set(value As String)
                Me(name) = value
            End Set
        End Property

        Public Property DataSource As String
            Get
                Return Key("Data Source")
            End Get
            Set(value As String)
                Key("Data Source") = value
            End Set
        End Property

        Public Property Provider As String
            Get
                Return Key("Provider")
            End Get
            Set(value As String)
                Key("Provider") = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return Key("File Name")
            End Get
            Set(value As String)
                Key("File Name") = value
            End Set
        End Property
    End Class

    ' The framework's class under Mono leaves every GUID empty; these are the OLE DB schema rowset ids.
    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

    ''' <summary>
    ''' Every error except a missing table gets the same fixed HResult, and there is no Errors
    ''' collection, whereas the real OleDbException carries the provider's own code and an Errors
    ''' list of OleDbError objects.
    ''' </summary>
    Public NotInheritable Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Public Sub New(message As String)
            MyBase.New(message, -2147467259)
        End Sub

        Public Sub New(message As String, inner As Exception)
            MyBase.New(Text.RegularExpressions.Regex.Replace(message, "^SQLite error\s*", ""), inner)
            ' Jet reports a missing table as DB_E_NOTABLE.
            HResult = If(message.Contains("no such table"), -2147217865, -2147467259)
        End Sub
    End Class

End Namespace
