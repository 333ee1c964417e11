Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM0KluppenDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnBaudrate As Global.System.Data.DataColumn

        Private columnDateiVerz As Global.System.Data.DataColumn

        Private columnEXEName As Global.System.Data.DataColumn

        Private columnHersteller As Global.System.Data.DataColumn

        Private columnININame As Global.System.Data.DataColumn

        Private columnINIWrite As Global.System.Data.DataColumn

        Private columnKluppDatei As Global.System.Data.DataColumn

        Private columnKluppenname As Global.System.Data.DataColumn

        Private columnKluppeNr As Global.System.Data.DataColumn

        Private columnKluppPort As Global.System.Data.DataColumn

        Private columnKluppProgVerz As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefM0Kluppen"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend ReadOnly Property BaudrateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaudrate
            End Get
        End Property

        Friend ReadOnly Property DateiVerzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateiVerz
            End Get
        End Property

        Friend ReadOnly Property EXENameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXEName
            End Get
        End Property

        Friend ReadOnly Property HerstellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHersteller
            End Get
        End Property

        Friend ReadOnly Property ININameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnININame
            End Get
        End Property

        Friend ReadOnly Property INIWriteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINIWrite
            End Get
        End Property

        Friend ReadOnly Property KluppDateiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKluppDatei
            End Get
        End Property

        Friend ReadOnly Property KluppennameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKluppenname
            End Get
        End Property

        Friend ReadOnly Property KluppeNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKluppeNr
            End Get
        End Property

        Friend ReadOnly Property KluppPortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKluppPort
            End Get
        End Property

        Friend ReadOnly Property KluppProgVerzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKluppProgVerz
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefM0KluppenRow
            Get
                Return CType(Me.Rows(index),DefM0KluppenRow)
            End Get
        End Property

        Public Event DefM0KluppenRowChanging As DefM0KluppenRowChangeEventHandler

        Public Event DefM0KluppenRowChanged As DefM0KluppenRowChangeEventHandler

        Public Event DefM0KluppenRowDeleting As DefM0KluppenRowChangeEventHandler

        Public Event DefM0KluppenRowDeleted As DefM0KluppenRowChangeEventHandler

        Public Overloads Sub AddDefM0KluppenRow(ByVal row As DefM0KluppenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefM0KluppenRow(ByVal Baudrate As String, ByVal DateiVerz As String, ByVal EXEName As String, ByVal Hersteller As String, ByVal ININame As String, ByVal INIWrite As Boolean, ByVal KluppDatei As String, ByVal Kluppenname As String, ByVal KluppeNr As Short, ByVal KluppPort As String, ByVal KluppProgVerz As String) As DefM0KluppenRow
            Dim rowDefM0KluppenRow As DefM0KluppenRow = CType(Me.NewRow,DefM0KluppenRow)
            rowDefM0KluppenRow.ItemArray = New Object() {Baudrate, DateiVerz, EXEName, Hersteller, ININame, INIWrite, KluppDatei, Kluppenname, KluppeNr, KluppPort, KluppProgVerz}
            Me.Rows.Add(rowDefM0KluppenRow)
            Return rowDefM0KluppenRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefM0KluppenDataTable = CType(MyBase.Clone,DefM0KluppenDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefM0KluppenDataTable
        End Function

        Friend Sub InitVars()
            Me.columnBaudrate = Me.Columns("Baudrate")
            Me.columnDateiVerz = Me.Columns("DateiVerz")
            Me.columnEXEName = Me.Columns("EXEName")
            Me.columnHersteller = Me.Columns("Hersteller")
            Me.columnININame = Me.Columns("ININame")
            Me.columnINIWrite = Me.Columns("INIWrite")
            Me.columnKluppDatei = Me.Columns("KluppDatei")
            Me.columnKluppenname = Me.Columns("Kluppenname")
            Me.columnKluppeNr = Me.Columns("KluppeNr")
            Me.columnKluppPort = Me.Columns("KluppPort")
            Me.columnKluppProgVerz = Me.Columns("KluppProgVerz")
        End Sub

        Private Sub InitClass()
            Me.columnBaudrate = New Global.System.Data.DataColumn("Baudrate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBaudrate)
            Me.columnDateiVerz = New Global.System.Data.DataColumn("DateiVerz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateiVerz)
            Me.columnEXEName = New Global.System.Data.DataColumn("EXEName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEXEName)
            Me.columnHersteller = New Global.System.Data.DataColumn("Hersteller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHersteller)
            Me.columnININame = New Global.System.Data.DataColumn("ININame", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnININame)
            Me.columnINIWrite = New Global.System.Data.DataColumn("INIWrite", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnINIWrite)
            Me.columnKluppDatei = New Global.System.Data.DataColumn("KluppDatei", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKluppDatei)
            Me.columnKluppenname = New Global.System.Data.DataColumn("Kluppenname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKluppenname)
            Me.columnKluppeNr = New Global.System.Data.DataColumn("KluppeNr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKluppeNr)
            Me.columnKluppPort = New Global.System.Data.DataColumn("KluppPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKluppPort)
            Me.columnKluppProgVerz = New Global.System.Data.DataColumn("KluppProgVerz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKluppProgVerz)
        End Sub

        Public Function NewDefM0KluppenRow() As DefM0KluppenRow
            Return CType(Me.NewRow,DefM0KluppenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefM0KluppenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefM0KluppenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefM0KluppenRowChangedEvent) Is Nothing) Then
                RaiseEvent DefM0KluppenRowChanged(Me, New DefM0KluppenRowChangeEvent(CType(e.Row,DefM0KluppenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefM0KluppenRowChangingEvent) Is Nothing) Then
                RaiseEvent DefM0KluppenRowChanging(Me, New DefM0KluppenRowChangeEvent(CType(e.Row,DefM0KluppenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefM0KluppenRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefM0KluppenRowDeleted(Me, New DefM0KluppenRowChangeEvent(CType(e.Row,DefM0KluppenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefM0KluppenRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefM0KluppenRowDeleting(Me, New DefM0KluppenRowChangeEvent(CType(e.Row,DefM0KluppenRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefM0KluppenRow(ByVal row As DefM0KluppenRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM0KluppenRow
        Inherits Global.System.Data.DataRow

        Private tableDefM0Kluppen As DefM0KluppenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefM0Kluppen = CType(Me.Table,DefM0KluppenDataTable)
        End Sub

        Public Property Baudrate() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.BaudrateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.BaudrateColumn) = value
            End Set
        End Property

        Public Property DateiVerz() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.DateiVerzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.DateiVerzColumn) = value
            End Set
        End Property

        Public Property EXEName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.EXENameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.EXENameColumn) = value
            End Set
        End Property

        Public Property Hersteller() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.HerstellerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.HerstellerColumn) = value
            End Set
        End Property

        Public Property ININame() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.ININameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.ININameColumn) = value
            End Set
        End Property

        Public Property INIWrite() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.INIWriteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.INIWriteColumn) = value
            End Set
        End Property

        Public Property KluppDatei() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.KluppDateiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.KluppDateiColumn) = value
            End Set
        End Property

        Public Property Kluppenname() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.KluppennameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.KluppennameColumn) = value
            End Set
        End Property

        Public Property KluppeNr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.KluppeNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.KluppeNrColumn) = value
            End Set
        End Property

        Public Property KluppPort() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.KluppPortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.KluppPortColumn) = value
            End Set
        End Property

        Public Property KluppProgVerz() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Kluppen.KluppProgVerzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Kluppen.KluppProgVerzColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM0KluppenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefM0KluppenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefM0KluppenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefM0KluppenRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IniM0FormigkeitDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIdBa As Global.System.Data.DataColumn

        Private columnIDFormigkeit As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "IniM0Formigkeit"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend ReadOnly Property IdBaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdBa
            End Get
        End Property

        Friend ReadOnly Property IDFormigkeitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFormigkeit
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As IniM0FormigkeitRow
            Get
                Return CType(Me.Rows(index),IniM0FormigkeitRow)
            End Get
        End Property

        Public Event IniM0FormigkeitRowChanging As IniM0FormigkeitRowChangeEventHandler

        Public Event IniM0FormigkeitRowChanged As IniM0FormigkeitRowChangeEventHandler

        Public Event IniM0FormigkeitRowDeleting As IniM0FormigkeitRowChangeEventHandler

        Public Event IniM0FormigkeitRowDeleted As IniM0FormigkeitRowChangeEventHandler

        Public Overloads Sub AddIniM0FormigkeitRow(ByVal row As IniM0FormigkeitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddIniM0FormigkeitRow(ByVal IdBa As Short, ByVal IDFormigkeit As Short) As IniM0FormigkeitRow
            Dim rowIniM0FormigkeitRow As IniM0FormigkeitRow = CType(Me.NewRow,IniM0FormigkeitRow)
            rowIniM0FormigkeitRow.ItemArray = New Object() {IdBa, IDFormigkeit}
            Me.Rows.Add(rowIniM0FormigkeitRow)
            Return rowIniM0FormigkeitRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IniM0FormigkeitDataTable = CType(MyBase.Clone,IniM0FormigkeitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IniM0FormigkeitDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIdBa = Me.Columns("IdBa")
            Me.columnIDFormigkeit = Me.Columns("IDFormigkeit")
        End Sub

        Private Sub InitClass()
            Me.columnIdBa = New Global.System.Data.DataColumn("IdBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIdBa)
            Me.columnIDFormigkeit = New Global.System.Data.DataColumn("IDFormigkeit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDFormigkeit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdBa}, true))
            Me.columnIdBa.AllowDBNull = false
            Me.columnIdBa.Unique = true
        End Sub

        Public Function NewIniM0FormigkeitRow() As IniM0FormigkeitRow
            Return CType(Me.NewRow,IniM0FormigkeitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IniM0FormigkeitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IniM0FormigkeitRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IniM0FormigkeitRowChangedEvent) Is Nothing) Then
                RaiseEvent IniM0FormigkeitRowChanged(Me, New IniM0FormigkeitRowChangeEvent(CType(e.Row,IniM0FormigkeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IniM0FormigkeitRowChangingEvent) Is Nothing) Then
                RaiseEvent IniM0FormigkeitRowChanging(Me, New IniM0FormigkeitRowChangeEvent(CType(e.Row,IniM0FormigkeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IniM0FormigkeitRowDeletedEvent) Is Nothing) Then
                RaiseEvent IniM0FormigkeitRowDeleted(Me, New IniM0FormigkeitRowChangeEvent(CType(e.Row,IniM0FormigkeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IniM0FormigkeitRowDeletingEvent) Is Nothing) Then
                RaiseEvent IniM0FormigkeitRowDeleting(Me, New IniM0FormigkeitRowChangeEvent(CType(e.Row,IniM0FormigkeitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveIniM0FormigkeitRow(ByVal row As IniM0FormigkeitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IniM0FormigkeitRow
        Inherits Global.System.Data.DataRow

        Private tableIniM0Formigkeit As IniM0FormigkeitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIniM0Formigkeit = CType(Me.Table,IniM0FormigkeitDataTable)
        End Sub

        Public Property IdBa() As Short
            Get
                Return CType(Me(Me.tableIniM0Formigkeit.IdBaColumn),Short)
            End Get
            Set
                Me(Me.tableIniM0Formigkeit.IdBaColumn) = value
            End Set
        End Property

        Public Property IDFormigkeit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Formigkeit.IDFormigkeitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Formigkeit.IDFormigkeitColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IniM0FormigkeitRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As IniM0FormigkeitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As IniM0FormigkeitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As IniM0FormigkeitRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1StaatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDStaat As Global.System.Data.DataColumn

        Private columnDerbholzZopf_cmmR As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnStaatNr As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Staat"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend ReadOnly Property IDStaatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDStaat
            End Get
        End Property

        Friend ReadOnly Property DerbholzZopf_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDerbholzZopf_cmmR
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property StaatNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStaatNr
            End Get
        End Property

        Friend ReadOnly Property StandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandard
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1StaatRow
            Get
                Return CType(Me.Rows(index),Def1StaatRow)
            End Get
        End Property

        Public Event Def1StaatRowChanging As Def1StaatRowChangeEventHandler

        Public Event Def1StaatRowChanged As Def1StaatRowChangeEventHandler

        Public Event Def1StaatRowDeleting As Def1StaatRowChangeEventHandler

        Public Event Def1StaatRowDeleted As Def1StaatRowChangeEventHandler

        Public Overloads Sub AddDef1StaatRow(ByVal row As Def1StaatRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1StaatRow(ByVal IDStaat As String, ByVal DerbholzZopf_cmmR As Short, ByVal Germ As String, ByVal StaatNr As Short, ByVal Standard As Boolean) As Def1StaatRow
            Dim rowDef1StaatRow As Def1StaatRow = CType(Me.NewRow,Def1StaatRow)
            rowDef1StaatRow.ItemArray = New Object() {IDStaat, DerbholzZopf_cmmR, Germ, StaatNr, Standard}
            Me.Rows.Add(rowDef1StaatRow)
            Return rowDef1StaatRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1StaatDataTable = CType(MyBase.Clone,Def1StaatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1StaatDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDStaat = Me.Columns("IDStaat")
            Me.columnDerbholzZopf_cmmR = Me.Columns("DerbholzZopf_cmmR")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnStaatNr = Me.Columns("StaatNr")
            Me.columnStandard = Me.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDStaat = New Global.System.Data.DataColumn("IDStaat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDStaat)
            Me.columnDerbholzZopf_cmmR = New Global.System.Data.DataColumn("DerbholzZopf_cmmR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDerbholzZopf_cmmR)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnStaatNr = New Global.System.Data.DataColumn("StaatNr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStaatNr)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDStaat}, true))
            Me.columnIDStaat.AllowDBNull = false
            Me.columnIDStaat.Unique = true
        End Sub

        Public Function NewDef1StaatRow() As Def1StaatRow
            Return CType(Me.NewRow,Def1StaatRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1StaatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1StaatRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1StaatRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowChanged(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1StaatRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowChanging(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1StaatRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowDeleted(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1StaatRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowDeleting(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1StaatRow(ByVal row As Def1StaatRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1StaatRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Staat As Def1StaatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Staat = CType(Me.Table,Def1StaatDataTable)
        End Sub

        Public Property IDStaat() As String
            Get
                Return CType(Me(Me.tableDef1Staat.IDStaatColumn),String)
            End Get
            Set
                Me(Me.tableDef1Staat.IDStaatColumn) = value
            End Set
        End Property

        Public Property DerbholzZopf_cmmR() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.DerbholzZopf_cmmRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.DerbholzZopf_cmmRColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.GermColumn) = value
            End Set
        End Property

        Public Property StaatNr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.StaatNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.StaatNrColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1StaatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1StaatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1StaatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1StaatRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
