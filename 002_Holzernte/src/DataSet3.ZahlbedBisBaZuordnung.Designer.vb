Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1ZahlbedDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDZahl As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Zahlbed"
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

        Friend ReadOnly Property IDZahlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDZahl
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1ZahlbedRow
            Get
                Return CType(Me.Rows(index),Def1ZahlbedRow)
            End Get
        End Property

        Public Event Def1ZahlbedRowChanging As Def1ZahlbedRowChangeEventHandler

        Public Event Def1ZahlbedRowChanged As Def1ZahlbedRowChangeEventHandler

        Public Event Def1ZahlbedRowDeleting As Def1ZahlbedRowChangeEventHandler

        Public Event Def1ZahlbedRowDeleted As Def1ZahlbedRowChangeEventHandler

        Public Overloads Sub AddDef1ZahlbedRow(ByVal row As Def1ZahlbedRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1ZahlbedRow(ByVal IDZahl As Short, ByVal Germ As String, ByVal Standard As Boolean) As Def1ZahlbedRow
            Dim rowDef1ZahlbedRow As Def1ZahlbedRow = CType(Me.NewRow,Def1ZahlbedRow)
            rowDef1ZahlbedRow.ItemArray = New Object() {IDZahl, Germ, Standard}
            Me.Rows.Add(rowDef1ZahlbedRow)
            Return rowDef1ZahlbedRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1ZahlbedDataTable = CType(MyBase.Clone,Def1ZahlbedDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1ZahlbedDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDZahl = MyBase.Columns("IDZahl")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnStandard = MyBase.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDZahl = New Global.System.Data.DataColumn("IDZahl", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDZahl)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDZahl}, true))
            Me.columnIDZahl.AllowDBNull = false
            Me.columnIDZahl.Unique = true
        End Sub

        Public Function NewDef1ZahlbedRow() As Def1ZahlbedRow
            Return CType(Me.NewRow,Def1ZahlbedRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1ZahlbedRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1ZahlbedRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1ZahlbedRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1ZahlbedRowChanged(Me, New Def1ZahlbedRowChangeEvent(CType(e.Row,Def1ZahlbedRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1ZahlbedRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1ZahlbedRowChanging(Me, New Def1ZahlbedRowChangeEvent(CType(e.Row,Def1ZahlbedRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1ZahlbedRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1ZahlbedRowDeleted(Me, New Def1ZahlbedRowChangeEvent(CType(e.Row,Def1ZahlbedRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1ZahlbedRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1ZahlbedRowDeleting(Me, New Def1ZahlbedRowChangeEvent(CType(e.Row,Def1ZahlbedRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1ZahlbedRow(ByVal row As Def1ZahlbedRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1ZahlbedRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Zahlbed As Def1ZahlbedDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Zahlbed = CType(Me.Table,Def1ZahlbedDataTable)
        End Sub

        Public Property IDZahl() As Short
            Get
                Return CType(Me(Me.tableDef1Zahlbed.IDZahlColumn),Short)
            End Get
            Set
                Me(Me.tableDef1Zahlbed.IDZahlColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Zahlbed.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Zahlbed.GermColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Zahlbed.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Zahlbed.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1ZahlbedRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1ZahlbedRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1ZahlbedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1ZahlbedRow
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
    Partial Public Class DefM0WaehrungDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDWaehrung As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefM0Waehrung"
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

        Friend ReadOnly Property IDWaehrungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDWaehrung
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefM0WaehrungRow
            Get
                Return CType(Me.Rows(index),DefM0WaehrungRow)
            End Get
        End Property

        Public Event DefM0WaehrungRowChanging As DefM0WaehrungRowChangeEventHandler

        Public Event DefM0WaehrungRowChanged As DefM0WaehrungRowChangeEventHandler

        Public Event DefM0WaehrungRowDeleting As DefM0WaehrungRowChangeEventHandler

        Public Event DefM0WaehrungRowDeleted As DefM0WaehrungRowChangeEventHandler

        Public Overloads Sub AddDefM0WaehrungRow(ByVal row As DefM0WaehrungRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefM0WaehrungRow(ByVal IDWaehrung As String, ByVal Germ As String) As DefM0WaehrungRow
            Dim rowDefM0WaehrungRow As DefM0WaehrungRow = CType(Me.NewRow,DefM0WaehrungRow)
            rowDefM0WaehrungRow.ItemArray = New Object() {IDWaehrung, Germ}
            Me.Rows.Add(rowDefM0WaehrungRow)
            Return rowDefM0WaehrungRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefM0WaehrungDataTable = CType(MyBase.Clone,DefM0WaehrungDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefM0WaehrungDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDWaehrung = MyBase.Columns("IDWaehrung")
            Me.columnGerm = MyBase.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDWaehrung = New Global.System.Data.DataColumn("IDWaehrung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDWaehrung)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDWaehrung}, true))
            Me.columnIDWaehrung.AllowDBNull = false
            Me.columnIDWaehrung.Unique = true
        End Sub

        Public Function NewDefM0WaehrungRow() As DefM0WaehrungRow
            Return CType(Me.NewRow,DefM0WaehrungRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefM0WaehrungRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefM0WaehrungRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefM0WaehrungRowChangedEvent) Is Nothing) Then
                RaiseEvent DefM0WaehrungRowChanged(Me, New DefM0WaehrungRowChangeEvent(CType(e.Row,DefM0WaehrungRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefM0WaehrungRowChangingEvent) Is Nothing) Then
                RaiseEvent DefM0WaehrungRowChanging(Me, New DefM0WaehrungRowChangeEvent(CType(e.Row,DefM0WaehrungRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefM0WaehrungRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefM0WaehrungRowDeleted(Me, New DefM0WaehrungRowChangeEvent(CType(e.Row,DefM0WaehrungRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefM0WaehrungRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefM0WaehrungRowDeleting(Me, New DefM0WaehrungRowChangeEvent(CType(e.Row,DefM0WaehrungRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefM0WaehrungRow(ByVal row As DefM0WaehrungRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM0WaehrungRow
        Inherits Global.System.Data.DataRow

        Private tableDefM0Waehrung As DefM0WaehrungDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefM0Waehrung = CType(Me.Table,DefM0WaehrungDataTable)
        End Sub

        Public Property IDWaehrung() As String
            Get
                Return CType(Me(Me.tableDefM0Waehrung.IDWaehrungColumn),String)
            End Get
            Set
                Me(Me.tableDefM0Waehrung.IDWaehrungColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM0Waehrung.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM0Waehrung.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM0WaehrungRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefM0WaehrungRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefM0WaehrungRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefM0WaehrungRow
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
    Partial Public Class Def1MobistatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDMobi As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Mobistat"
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

        Friend ReadOnly Property IDMobiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMobi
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1MobistatRow
            Get
                Return CType(Me.Rows(index),Def1MobistatRow)
            End Get
        End Property

        Public Event Def1MobistatRowChanging As Def1MobistatRowChangeEventHandler

        Public Event Def1MobistatRowChanged As Def1MobistatRowChangeEventHandler

        Public Event Def1MobistatRowDeleting As Def1MobistatRowChangeEventHandler

        Public Event Def1MobistatRowDeleted As Def1MobistatRowChangeEventHandler

        Public Overloads Sub AddDef1MobistatRow(ByVal row As Def1MobistatRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1MobistatRow(ByVal IDMobi As Short, ByVal Germ As String) As Def1MobistatRow
            Dim rowDef1MobistatRow As Def1MobistatRow = CType(Me.NewRow,Def1MobistatRow)
            rowDef1MobistatRow.ItemArray = New Object() {IDMobi, Germ}
            Me.Rows.Add(rowDef1MobistatRow)
            Return rowDef1MobistatRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1MobistatDataTable = CType(MyBase.Clone,Def1MobistatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1MobistatDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDMobi = MyBase.Columns("IDMobi")
            Me.columnGerm = MyBase.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDMobi = New Global.System.Data.DataColumn("IDMobi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDMobi)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDMobi}, true))
            Me.columnIDMobi.AllowDBNull = false
            Me.columnIDMobi.Unique = true
        End Sub

        Public Function NewDef1MobistatRow() As Def1MobistatRow
            Return CType(Me.NewRow,Def1MobistatRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1MobistatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1MobistatRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1MobistatRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1MobistatRowChanged(Me, New Def1MobistatRowChangeEvent(CType(e.Row,Def1MobistatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1MobistatRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1MobistatRowChanging(Me, New Def1MobistatRowChangeEvent(CType(e.Row,Def1MobistatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1MobistatRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1MobistatRowDeleted(Me, New Def1MobistatRowChangeEvent(CType(e.Row,Def1MobistatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1MobistatRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1MobistatRowDeleting(Me, New Def1MobistatRowChangeEvent(CType(e.Row,Def1MobistatRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1MobistatRow(ByVal row As Def1MobistatRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1MobistatRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Mobistat As Def1MobistatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Mobistat = CType(Me.Table,Def1MobistatDataTable)
        End Sub

        Public Property IDMobi() As Short
            Get
                Return CType(Me(Me.tableDef1Mobistat.IDMobiColumn),Short)
            End Get
            Set
                Me(Me.tableDef1Mobistat.IDMobiColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Mobistat.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Mobistat.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1MobistatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1MobistatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1MobistatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1MobistatRow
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
    Partial Public Class Def1BaZuordnungDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBa As Global.System.Data.DataColumn

        Private columnAstdurchmesser As Global.System.Data.DataColumn

        Private columnAufarbeitungZopf As Global.System.Data.DataColumn

        Private columnBaumart As Global.System.Data.DataColumn

        Private columnBDAT As Global.System.Data.DataColumn

        Private columnBHDKurve As Global.System.Data.DataColumn

        Private columnBWI As Global.System.Data.DataColumn

        Private columnEHolz As Global.System.Data.DataColumn

        Private columnELDATBA As Global.System.Data.DataColumn

        Private columnEngl As Global.System.Data.DataColumn

        Private columnEST1 As Global.System.Data.DataColumn

        Private columnEST2 As Global.System.Data.DataColumn

        Private columnFormigkeit As Global.System.Data.DataColumn

        Private columnFranz As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnGewicht As Global.System.Data.DataColumn

        Private columnHoehenkurve As Global.System.Data.DataColumn

        Private columnHoehenstufe As Global.System.Data.DataColumn

        Private columnKrone As Global.System.Data.DataColumn

        Private columnMesszahl As Global.System.Data.DataColumn

        Private columnmRdmBHD As Global.System.Data.DataColumn

        Private columnNbLb As Global.System.Data.DataColumn

        Private columnNVDerbholz As Global.System.Data.DataColumn

        Private columnRinde As Global.System.Data.DataColumn

        Private columnSchaftform As Global.System.Data.DataColumn

        Private columnWassergehaltFrisch_PZ As Global.System.Data.DataColumn

        Private columnWassergehaltLutro_PZ As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1BaZuordnung"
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

        Friend ReadOnly Property IDBaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBa
            End Get
        End Property

        Friend ReadOnly Property AstdurchmesserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAstdurchmesser
            End Get
        End Property

        Friend ReadOnly Property AufarbeitungZopfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAufarbeitungZopf
            End Get
        End Property

        Friend ReadOnly Property BaumartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaumart
            End Get
        End Property

        Friend ReadOnly Property BDATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBDAT
            End Get
        End Property

        Friend ReadOnly Property BHDKurveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBHDKurve
            End Get
        End Property

        Friend ReadOnly Property BWIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBWI
            End Get
        End Property

        Friend ReadOnly Property EHolzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHolz
            End Get
        End Property

        Friend ReadOnly Property ELDATBAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELDATBA
            End Get
        End Property

        Friend ReadOnly Property EnglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEngl
            End Get
        End Property

        Friend ReadOnly Property EST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEST1
            End Get
        End Property

        Friend ReadOnly Property EST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEST2
            End Get
        End Property

        Friend ReadOnly Property FormigkeitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormigkeit
            End Get
        End Property

        Friend ReadOnly Property FranzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFranz
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property GewichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht
            End Get
        End Property

        Friend ReadOnly Property HoehenkurveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoehenkurve
            End Get
        End Property

        Friend ReadOnly Property HoehenstufeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoehenstufe
            End Get
        End Property

        Friend ReadOnly Property KroneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrone
            End Get
        End Property

        Friend ReadOnly Property MesszahlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesszahl
            End Get
        End Property

        Friend ReadOnly Property mRdmBHDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmRdmBHD
            End Get
        End Property

        Friend ReadOnly Property NbLbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNbLb
            End Get
        End Property

        Friend ReadOnly Property NVDerbholzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNVDerbholz
            End Get
        End Property

        Friend ReadOnly Property RindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinde
            End Get
        End Property

        Friend ReadOnly Property SchaftformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchaftform
            End Get
        End Property

        Friend ReadOnly Property WassergehaltFrisch_PZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWassergehaltFrisch_PZ
            End Get
        End Property

        Friend ReadOnly Property WassergehaltLutro_PZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWassergehaltLutro_PZ
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1BaZuordnungRow
            Get
                Return CType(Me.Rows(index),Def1BaZuordnungRow)
            End Get
        End Property

        Public Event Def1BaZuordnungRowChanging As Def1BaZuordnungRowChangeEventHandler

        Public Event Def1BaZuordnungRowChanged As Def1BaZuordnungRowChangeEventHandler

        Public Event Def1BaZuordnungRowDeleting As Def1BaZuordnungRowChangeEventHandler

        Public Event Def1BaZuordnungRowDeleted As Def1BaZuordnungRowChangeEventHandler

        Public Overloads Sub AddDef1BaZuordnungRow(ByVal row As Def1BaZuordnungRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1BaZuordnungRow(ByVal IDBa As Short, ByVal Astdurchmesser As Short, ByVal AufarbeitungZopf As Short, ByVal Baumart As String, ByVal BDAT As Short, ByVal BHDKurve As Short, ByVal BWI As Short, ByVal EHolz As Short, ByVal ELDATBA As String, ByVal Engl As String, ByVal EST1 As Short, ByVal EST2 As Short, ByVal Formigkeit As Short, ByVal Franz As String, ByVal Germ As String, ByVal Gewicht As Short, ByVal Hoehenkurve As Short, ByVal Hoehenstufe As Short, ByVal Krone As Boolean, ByVal Messzahl As Short, ByVal mRdmBHD As Short, ByVal NbLb As Short, ByVal NVDerbholz As Short, ByVal Rinde As Short, ByVal Schaftform As Short, ByVal WassergehaltFrisch_PZ As Single, ByVal WassergehaltLutro_PZ As Single) As Def1BaZuordnungRow
            Dim rowDef1BaZuordnungRow As Def1BaZuordnungRow = CType(Me.NewRow,Def1BaZuordnungRow)
            rowDef1BaZuordnungRow.ItemArray = New Object() {IDBa, Astdurchmesser, AufarbeitungZopf, Baumart, BDAT, BHDKurve, BWI, EHolz, ELDATBA, Engl, EST1, EST2, Formigkeit, Franz, Germ, Gewicht, Hoehenkurve, Hoehenstufe, Krone, Messzahl, mRdmBHD, NbLb, NVDerbholz, Rinde, Schaftform, WassergehaltFrisch_PZ, WassergehaltLutro_PZ}
            Me.Rows.Add(rowDef1BaZuordnungRow)
            Return rowDef1BaZuordnungRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1BaZuordnungDataTable = CType(MyBase.Clone,Def1BaZuordnungDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1BaZuordnungDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnAstdurchmesser = MyBase.Columns("Astdurchmesser")
            Me.columnAufarbeitungZopf = MyBase.Columns("AufarbeitungZopf")
            Me.columnBaumart = MyBase.Columns("Baumart")
            Me.columnBDAT = MyBase.Columns("BDAT")
            Me.columnBHDKurve = MyBase.Columns("BHDKurve")
            Me.columnBWI = MyBase.Columns("BWI")
            Me.columnEHolz = MyBase.Columns("EHolz")
            Me.columnELDATBA = MyBase.Columns("ELDATBA")
            Me.columnEngl = MyBase.Columns("Engl")
            Me.columnEST1 = MyBase.Columns("EST1")
            Me.columnEST2 = MyBase.Columns("EST2")
            Me.columnFormigkeit = MyBase.Columns("Formigkeit")
            Me.columnFranz = MyBase.Columns("Franz")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnGewicht = MyBase.Columns("Gewicht")
            Me.columnHoehenkurve = MyBase.Columns("Hoehenkurve")
            Me.columnHoehenstufe = MyBase.Columns("Hoehenstufe")
            Me.columnKrone = MyBase.Columns("Krone")
            Me.columnMesszahl = MyBase.Columns("Messzahl")
            Me.columnmRdmBHD = MyBase.Columns("mRdmBHD")
            Me.columnNbLb = MyBase.Columns("NbLb")
            Me.columnNVDerbholz = MyBase.Columns("NVDerbholz")
            Me.columnRinde = MyBase.Columns("Rinde")
            Me.columnSchaftform = MyBase.Columns("Schaftform")
            Me.columnWassergehaltFrisch_PZ = MyBase.Columns("WassergehaltFrisch_PZ")
            Me.columnWassergehaltLutro_PZ = MyBase.Columns("WassergehaltLutro_PZ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnAstdurchmesser = New Global.System.Data.DataColumn("Astdurchmesser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAstdurchmesser)
            Me.columnAufarbeitungZopf = New Global.System.Data.DataColumn("AufarbeitungZopf", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAufarbeitungZopf)
            Me.columnBaumart = New Global.System.Data.DataColumn("Baumart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaumart)
            Me.columnBDAT = New Global.System.Data.DataColumn("BDAT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBDAT)
            Me.columnBHDKurve = New Global.System.Data.DataColumn("BHDKurve", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBHDKurve)
            Me.columnBWI = New Global.System.Data.DataColumn("BWI", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWI)
            Me.columnEHolz = New Global.System.Data.DataColumn("EHolz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHolz)
            Me.columnELDATBA = New Global.System.Data.DataColumn("ELDATBA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELDATBA)
            Me.columnEngl = New Global.System.Data.DataColumn("Engl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEngl)
            Me.columnEST1 = New Global.System.Data.DataColumn("EST1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEST1)
            Me.columnEST2 = New Global.System.Data.DataColumn("EST2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEST2)
            Me.columnFormigkeit = New Global.System.Data.DataColumn("Formigkeit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormigkeit)
            Me.columnFranz = New Global.System.Data.DataColumn("Franz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFranz)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnGewicht = New Global.System.Data.DataColumn("Gewicht", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGewicht)
            Me.columnHoehenkurve = New Global.System.Data.DataColumn("Hoehenkurve", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoehenkurve)
            Me.columnHoehenstufe = New Global.System.Data.DataColumn("Hoehenstufe", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoehenstufe)
            Me.columnKrone = New Global.System.Data.DataColumn("Krone", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrone)
            Me.columnMesszahl = New Global.System.Data.DataColumn("Messzahl", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMesszahl)
            Me.columnmRdmBHD = New Global.System.Data.DataColumn("mRdmBHD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmRdmBHD)
            Me.columnNbLb = New Global.System.Data.DataColumn("NbLb", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNbLb)
            Me.columnNVDerbholz = New Global.System.Data.DataColumn("NVDerbholz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNVDerbholz)
            Me.columnRinde = New Global.System.Data.DataColumn("Rinde", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinde)
            Me.columnSchaftform = New Global.System.Data.DataColumn("Schaftform", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchaftform)
            Me.columnWassergehaltFrisch_PZ = New Global.System.Data.DataColumn("WassergehaltFrisch_PZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWassergehaltFrisch_PZ)
            Me.columnWassergehaltLutro_PZ = New Global.System.Data.DataColumn("WassergehaltLutro_PZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWassergehaltLutro_PZ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBa}, true))
            Me.columnIDBa.AllowDBNull = false
            Me.columnIDBa.Unique = true
        End Sub

        Public Function NewDef1BaZuordnungRow() As Def1BaZuordnungRow
            Return CType(Me.NewRow,Def1BaZuordnungRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1BaZuordnungRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1BaZuordnungRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1BaZuordnungRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowChanged(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1BaZuordnungRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowChanging(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1BaZuordnungRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowDeleted(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1BaZuordnungRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1BaZuordnungRowDeleting(Me, New Def1BaZuordnungRowChangeEvent(CType(e.Row,Def1BaZuordnungRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1BaZuordnungRow(ByVal row As Def1BaZuordnungRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1BaZuordnungRow
        Inherits Global.System.Data.DataRow

        Private tableDef1BaZuordnung As Def1BaZuordnungDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1BaZuordnung = CType(Me.Table,Def1BaZuordnungDataTable)
        End Sub

        Public Property IDBa() As Short
            Get
                Return CType(Me(Me.tableDef1BaZuordnung.IDBaColumn),Short)
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.IDBaColumn) = value
            End Set
        End Property

        Public Property Astdurchmesser() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.AstdurchmesserColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.AstdurchmesserColumn) = value
            End Set
        End Property

        Public Property AufarbeitungZopf() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.AufarbeitungZopfColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.AufarbeitungZopfColumn) = value
            End Set
        End Property

        Public Property Baumart() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BaumartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BaumartColumn) = value
            End Set
        End Property

        Public Property BDAT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BDATColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BDATColumn) = value
            End Set
        End Property

        Public Property BHDKurve() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BHDKurveColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BHDKurveColumn) = value
            End Set
        End Property

        Public Property BWI() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.BWIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.BWIColumn) = value
            End Set
        End Property

        Public Property EHolz() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EHolzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EHolzColumn) = value
            End Set
        End Property

        Public Property ELDATBA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.ELDATBAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.ELDATBAColumn) = value
            End Set
        End Property

        Public Property Engl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EnglColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EnglColumn) = value
            End Set
        End Property

        Public Property EST1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EST1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EST1Column) = value
            End Set
        End Property

        Public Property EST2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.EST2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.EST2Column) = value
            End Set
        End Property

        Public Property Formigkeit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.FormigkeitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.FormigkeitColumn) = value
            End Set
        End Property

        Public Property Franz() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.FranzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.FranzColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.GermColumn) = value
            End Set
        End Property

        Public Property Gewicht() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.GewichtColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.GewichtColumn) = value
            End Set
        End Property

        Public Property Hoehenkurve() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.HoehenkurveColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.HoehenkurveColumn) = value
            End Set
        End Property

        Public Property Hoehenstufe() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.HoehenstufeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.HoehenstufeColumn) = value
            End Set
        End Property

        Public Property Krone() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.KroneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.KroneColumn) = value
            End Set
        End Property

        Public Property Messzahl() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.MesszahlColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.MesszahlColumn) = value
            End Set
        End Property

        Public Property mRdmBHD() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.mRdmBHDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.mRdmBHDColumn) = value
            End Set
        End Property

        Public Property NbLb() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.NbLbColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.NbLbColumn) = value
            End Set
        End Property

        Public Property NVDerbholz() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.NVDerbholzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.NVDerbholzColumn) = value
            End Set
        End Property

        Public Property Rinde() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.RindeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.RindeColumn) = value
            End Set
        End Property

        Public Property Schaftform() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.SchaftformColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.SchaftformColumn) = value
            End Set
        End Property

        Public Property WassergehaltFrisch_PZ() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.WassergehaltFrisch_PZColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.WassergehaltFrisch_PZColumn) = value
            End Set
        End Property

        Public Property WassergehaltLutro_PZ() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDef1BaZuordnung.WassergehaltLutro_PZColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1BaZuordnung.WassergehaltLutro_PZColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1BaZuordnungRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1BaZuordnungRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1BaZuordnungRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1BaZuordnungRow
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
