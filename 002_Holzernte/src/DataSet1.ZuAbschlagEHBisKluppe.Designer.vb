Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1ZuAbschlagEHDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDZuAb As Global.System.Data.DataColumn

        Private columnEHAbschlagID As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnGueteID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1ZuAbschlagEH"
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

        Friend ReadOnly Property IDZuAbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDZuAb
            End Get
        End Property

        Friend ReadOnly Property EHAbschlagIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHAbschlagID
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property GueteIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGueteID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1ZuAbschlagEHRow
            Get
                Return CType(Me.Rows(index),Def1ZuAbschlagEHRow)
            End Get
        End Property

        Public Event Def1ZuAbschlagEHRowChanging As Def1ZuAbschlagEHRowChangeEventHandler

        Public Event Def1ZuAbschlagEHRowChanged As Def1ZuAbschlagEHRowChangeEventHandler

        Public Event Def1ZuAbschlagEHRowDeleting As Def1ZuAbschlagEHRowChangeEventHandler

        Public Event Def1ZuAbschlagEHRowDeleted As Def1ZuAbschlagEHRowChangeEventHandler

        Public Overloads Sub AddDef1ZuAbschlagEHRow(ByVal row As Def1ZuAbschlagEHRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1ZuAbschlagEHRow(ByVal IDZuAb As Short, ByVal EHAbschlagID As Short, ByVal Germ As String, ByVal GueteID As Short) As Def1ZuAbschlagEHRow
            Dim rowDef1ZuAbschlagEHRow As Def1ZuAbschlagEHRow = CType(Me.NewRow,Def1ZuAbschlagEHRow)
            rowDef1ZuAbschlagEHRow.ItemArray = New Object() {IDZuAb, EHAbschlagID, Germ, GueteID}
            Me.Rows.Add(rowDef1ZuAbschlagEHRow)
            Return rowDef1ZuAbschlagEHRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1ZuAbschlagEHDataTable = CType(MyBase.Clone,Def1ZuAbschlagEHDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1ZuAbschlagEHDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDZuAb = Me.Columns("IDZuAb")
            Me.columnEHAbschlagID = Me.Columns("EHAbschlagID")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnGueteID = Me.Columns("GueteID")
        End Sub

        Private Sub InitClass()
            Me.columnIDZuAb = New Global.System.Data.DataColumn("IDZuAb", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDZuAb)
            Me.columnEHAbschlagID = New Global.System.Data.DataColumn("EHAbschlagID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEHAbschlagID)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnGueteID = New Global.System.Data.DataColumn("GueteID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGueteID)
        End Sub

        Public Function NewDef1ZuAbschlagEHRow() As Def1ZuAbschlagEHRow
            Return CType(Me.NewRow,Def1ZuAbschlagEHRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1ZuAbschlagEHRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1ZuAbschlagEHRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1ZuAbschlagEHRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1ZuAbschlagEHRowChanged(Me, New Def1ZuAbschlagEHRowChangeEvent(CType(e.Row,Def1ZuAbschlagEHRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1ZuAbschlagEHRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1ZuAbschlagEHRowChanging(Me, New Def1ZuAbschlagEHRowChangeEvent(CType(e.Row,Def1ZuAbschlagEHRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1ZuAbschlagEHRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1ZuAbschlagEHRowDeleted(Me, New Def1ZuAbschlagEHRowChangeEvent(CType(e.Row,Def1ZuAbschlagEHRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1ZuAbschlagEHRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1ZuAbschlagEHRowDeleting(Me, New Def1ZuAbschlagEHRowChangeEvent(CType(e.Row,Def1ZuAbschlagEHRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1ZuAbschlagEHRow(ByVal row As Def1ZuAbschlagEHRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1ZuAbschlagEHRow
        Inherits Global.System.Data.DataRow

        Private tableDef1ZuAbschlagEH As Def1ZuAbschlagEHDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1ZuAbschlagEH = CType(Me.Table,Def1ZuAbschlagEHDataTable)
        End Sub

        Public Property IDZuAb() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1ZuAbschlagEH.IDZuAbColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1ZuAbschlagEH.IDZuAbColumn) = value
            End Set
        End Property

        Public Property EHAbschlagID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1ZuAbschlagEH.EHAbschlagIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1ZuAbschlagEH.EHAbschlagIDColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1ZuAbschlagEH.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1ZuAbschlagEH.GermColumn) = value
            End Set
        End Property

        Public Property GueteID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1ZuAbschlagEH.GueteIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1ZuAbschlagEH.GueteIDColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1ZuAbschlagEHRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1ZuAbschlagEHRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1ZuAbschlagEHRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1ZuAbschlagEHRow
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
    Partial Public Class DefM5EinheitAbschlagDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDEHAbschlag As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefM5EinheitAbschlag"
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

        Friend ReadOnly Property IDEHAbschlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDEHAbschlag
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefM5EinheitAbschlagRow
            Get
                Return CType(Me.Rows(index),DefM5EinheitAbschlagRow)
            End Get
        End Property

        Public Event DefM5EinheitAbschlagRowChanging As DefM5EinheitAbschlagRowChangeEventHandler

        Public Event DefM5EinheitAbschlagRowChanged As DefM5EinheitAbschlagRowChangeEventHandler

        Public Event DefM5EinheitAbschlagRowDeleting As DefM5EinheitAbschlagRowChangeEventHandler

        Public Event DefM5EinheitAbschlagRowDeleted As DefM5EinheitAbschlagRowChangeEventHandler

        Public Overloads Sub AddDefM5EinheitAbschlagRow(ByVal row As DefM5EinheitAbschlagRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefM5EinheitAbschlagRow(ByVal IDEHAbschlag As Short, ByVal Germ As String) As DefM5EinheitAbschlagRow
            Dim rowDefM5EinheitAbschlagRow As DefM5EinheitAbschlagRow = CType(Me.NewRow,DefM5EinheitAbschlagRow)
            rowDefM5EinheitAbschlagRow.ItemArray = New Object() {IDEHAbschlag, Germ}
            Me.Rows.Add(rowDefM5EinheitAbschlagRow)
            Return rowDefM5EinheitAbschlagRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefM5EinheitAbschlagDataTable = CType(MyBase.Clone,DefM5EinheitAbschlagDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefM5EinheitAbschlagDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDEHAbschlag = Me.Columns("IDEHAbschlag")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDEHAbschlag = New Global.System.Data.DataColumn("IDEHAbschlag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDEHAbschlag)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDEHAbschlag}, true))
            Me.columnIDEHAbschlag.AllowDBNull = false
            Me.columnIDEHAbschlag.Unique = true
        End Sub

        Public Function NewDefM5EinheitAbschlagRow() As DefM5EinheitAbschlagRow
            Return CType(Me.NewRow,DefM5EinheitAbschlagRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefM5EinheitAbschlagRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefM5EinheitAbschlagRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefM5EinheitAbschlagRowChangedEvent) Is Nothing) Then
                RaiseEvent DefM5EinheitAbschlagRowChanged(Me, New DefM5EinheitAbschlagRowChangeEvent(CType(e.Row,DefM5EinheitAbschlagRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefM5EinheitAbschlagRowChangingEvent) Is Nothing) Then
                RaiseEvent DefM5EinheitAbschlagRowChanging(Me, New DefM5EinheitAbschlagRowChangeEvent(CType(e.Row,DefM5EinheitAbschlagRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefM5EinheitAbschlagRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefM5EinheitAbschlagRowDeleted(Me, New DefM5EinheitAbschlagRowChangeEvent(CType(e.Row,DefM5EinheitAbschlagRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefM5EinheitAbschlagRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefM5EinheitAbschlagRowDeleting(Me, New DefM5EinheitAbschlagRowChangeEvent(CType(e.Row,DefM5EinheitAbschlagRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefM5EinheitAbschlagRow(ByVal row As DefM5EinheitAbschlagRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM5EinheitAbschlagRow
        Inherits Global.System.Data.DataRow

        Private tableDefM5EinheitAbschlag As DefM5EinheitAbschlagDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefM5EinheitAbschlag = CType(Me.Table,DefM5EinheitAbschlagDataTable)
        End Sub

        Public Property IDEHAbschlag() As Short
            Get
                Return CType(Me(Me.tableDefM5EinheitAbschlag.IDEHAbschlagColumn),Short)
            End Get
            Set
                Me(Me.tableDefM5EinheitAbschlag.IDEHAbschlagColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM5EinheitAbschlag.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM5EinheitAbschlag.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM5EinheitAbschlagRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefM5EinheitAbschlagRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefM5EinheitAbschlagRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefM5EinheitAbschlagRow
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
    Partial Public Class IniM0KluppeDataTable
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
            Me.TableName = "IniM0Kluppe"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As IniM0KluppeRow
            Get
                Return CType(Me.Rows(index),IniM0KluppeRow)
            End Get
        End Property

        Public Event IniM0KluppeRowChanging As IniM0KluppeRowChangeEventHandler

        Public Event IniM0KluppeRowChanged As IniM0KluppeRowChangeEventHandler

        Public Event IniM0KluppeRowDeleting As IniM0KluppeRowChangeEventHandler

        Public Event IniM0KluppeRowDeleted As IniM0KluppeRowChangeEventHandler

        Public Overloads Sub AddIniM0KluppeRow(ByVal row As IniM0KluppeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddIniM0KluppeRow(ByVal Baudrate As String, ByVal DateiVerz As String, ByVal EXEName As String, ByVal Hersteller As String, ByVal ININame As String, ByVal INIWrite As Boolean, ByVal KluppDatei As String, ByVal Kluppenname As String, ByVal KluppeNr As Short, ByVal KluppPort As String, ByVal KluppProgVerz As String) As IniM0KluppeRow
            Dim rowIniM0KluppeRow As IniM0KluppeRow = CType(Me.NewRow,IniM0KluppeRow)
            rowIniM0KluppeRow.ItemArray = New Object() {Baudrate, DateiVerz, EXEName, Hersteller, ININame, INIWrite, KluppDatei, Kluppenname, KluppeNr, KluppPort, KluppProgVerz}
            Me.Rows.Add(rowIniM0KluppeRow)
            Return rowIniM0KluppeRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IniM0KluppeDataTable = CType(MyBase.Clone,IniM0KluppeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IniM0KluppeDataTable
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

        Public Function NewIniM0KluppeRow() As IniM0KluppeRow
            Return CType(Me.NewRow,IniM0KluppeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IniM0KluppeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IniM0KluppeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IniM0KluppeRowChangedEvent) Is Nothing) Then
                RaiseEvent IniM0KluppeRowChanged(Me, New IniM0KluppeRowChangeEvent(CType(e.Row,IniM0KluppeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IniM0KluppeRowChangingEvent) Is Nothing) Then
                RaiseEvent IniM0KluppeRowChanging(Me, New IniM0KluppeRowChangeEvent(CType(e.Row,IniM0KluppeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IniM0KluppeRowDeletedEvent) Is Nothing) Then
                RaiseEvent IniM0KluppeRowDeleted(Me, New IniM0KluppeRowChangeEvent(CType(e.Row,IniM0KluppeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IniM0KluppeRowDeletingEvent) Is Nothing) Then
                RaiseEvent IniM0KluppeRowDeleting(Me, New IniM0KluppeRowChangeEvent(CType(e.Row,IniM0KluppeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveIniM0KluppeRow(ByVal row As IniM0KluppeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IniM0KluppeRow
        Inherits Global.System.Data.DataRow

        Private tableIniM0Kluppe As IniM0KluppeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIniM0Kluppe = CType(Me.Table,IniM0KluppeDataTable)
        End Sub

        Public Property Baudrate() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.BaudrateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.BaudrateColumn) = value
            End Set
        End Property

        Public Property DateiVerz() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.DateiVerzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.DateiVerzColumn) = value
            End Set
        End Property

        Public Property EXEName() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.EXENameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.EXENameColumn) = value
            End Set
        End Property

        Public Property Hersteller() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.HerstellerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.HerstellerColumn) = value
            End Set
        End Property

        Public Property ININame() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.ININameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.ININameColumn) = value
            End Set
        End Property

        Public Property INIWrite() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.INIWriteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.INIWriteColumn) = value
            End Set
        End Property

        Public Property KluppDatei() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.KluppDateiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.KluppDateiColumn) = value
            End Set
        End Property

        Public Property Kluppenname() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.KluppennameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.KluppennameColumn) = value
            End Set
        End Property

        Public Property KluppeNr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.KluppeNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.KluppeNrColumn) = value
            End Set
        End Property

        Public Property KluppPort() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.KluppPortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.KluppPortColumn) = value
            End Set
        End Property

        Public Property KluppProgVerz() As String
            Get
                Try 
                    Return CType(Me(Me.tableIniM0Kluppe.KluppProgVerzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableIniM0Kluppe.KluppProgVerzColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class IniM0KluppeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As IniM0KluppeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As IniM0KluppeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As IniM0KluppeRow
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
