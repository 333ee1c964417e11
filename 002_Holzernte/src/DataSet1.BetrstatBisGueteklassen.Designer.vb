Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1BetrstatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBetrstat As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Betrstat"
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

        Friend ReadOnly Property IDBetrstatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBetrstat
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1BetrstatRow
            Get
                Return CType(Me.Rows(index),Def1BetrstatRow)
            End Get
        End Property

        Public Event Def1BetrstatRowChanging As Def1BetrstatRowChangeEventHandler

        Public Event Def1BetrstatRowChanged As Def1BetrstatRowChangeEventHandler

        Public Event Def1BetrstatRowDeleting As Def1BetrstatRowChangeEventHandler

        Public Event Def1BetrstatRowDeleted As Def1BetrstatRowChangeEventHandler

        Public Overloads Sub AddDef1BetrstatRow(ByVal row As Def1BetrstatRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1BetrstatRow(ByVal IDBetrstat As Short, ByVal Germ As String) As Def1BetrstatRow
            Dim rowDef1BetrstatRow As Def1BetrstatRow = CType(Me.NewRow,Def1BetrstatRow)
            rowDef1BetrstatRow.ItemArray = New Object() {IDBetrstat, Germ}
            Me.Rows.Add(rowDef1BetrstatRow)
            Return rowDef1BetrstatRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1BetrstatDataTable = CType(MyBase.Clone,Def1BetrstatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1BetrstatDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBetrstat = Me.Columns("IDBetrstat")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBetrstat = New Global.System.Data.DataColumn("IDBetrstat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBetrstat)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBetrstat}, true))
            Me.columnIDBetrstat.AllowDBNull = false
            Me.columnIDBetrstat.Unique = true
        End Sub

        Public Function NewDef1BetrstatRow() As Def1BetrstatRow
            Return CType(Me.NewRow,Def1BetrstatRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1BetrstatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1BetrstatRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1BetrstatRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1BetrstatRowChanged(Me, New Def1BetrstatRowChangeEvent(CType(e.Row,Def1BetrstatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1BetrstatRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1BetrstatRowChanging(Me, New Def1BetrstatRowChangeEvent(CType(e.Row,Def1BetrstatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1BetrstatRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1BetrstatRowDeleted(Me, New Def1BetrstatRowChangeEvent(CType(e.Row,Def1BetrstatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1BetrstatRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1BetrstatRowDeleting(Me, New Def1BetrstatRowChangeEvent(CType(e.Row,Def1BetrstatRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1BetrstatRow(ByVal row As Def1BetrstatRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1BetrstatRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Betrstat As Def1BetrstatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Betrstat = CType(Me.Table,Def1BetrstatDataTable)
        End Sub

        Public Property IDBetrstat() As Short
            Get
                Return CType(Me(Me.tableDef1Betrstat.IDBetrstatColumn),Short)
            End Get
            Set
                Me(Me.tableDef1Betrstat.IDBetrstatColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Betrstat.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Betrstat.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1BetrstatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1BetrstatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1BetrstatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1BetrstatRow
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
    Partial Public Class Def1MWSTSatzDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDMWST As Global.System.Data.DataColumn

        Private columnProzentsatz As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1MWSTSatz"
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

        Friend ReadOnly Property IDMWSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMWST
            End Get
        End Property

        Friend ReadOnly Property ProzentsatzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProzentsatz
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1MWSTSatzRow
            Get
                Return CType(Me.Rows(index),Def1MWSTSatzRow)
            End Get
        End Property

        Public Event Def1MWSTSatzRowChanging As Def1MWSTSatzRowChangeEventHandler

        Public Event Def1MWSTSatzRowChanged As Def1MWSTSatzRowChangeEventHandler

        Public Event Def1MWSTSatzRowDeleting As Def1MWSTSatzRowChangeEventHandler

        Public Event Def1MWSTSatzRowDeleted As Def1MWSTSatzRowChangeEventHandler

        Public Overloads Sub AddDef1MWSTSatzRow(ByVal row As Def1MWSTSatzRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1MWSTSatzRow(ByVal IDMWST As Short, ByVal Prozentsatz As Single, ByVal Standard As Boolean) As Def1MWSTSatzRow
            Dim rowDef1MWSTSatzRow As Def1MWSTSatzRow = CType(Me.NewRow,Def1MWSTSatzRow)
            rowDef1MWSTSatzRow.ItemArray = New Object() {IDMWST, Prozentsatz, Standard}
            Me.Rows.Add(rowDef1MWSTSatzRow)
            Return rowDef1MWSTSatzRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1MWSTSatzDataTable = CType(MyBase.Clone,Def1MWSTSatzDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1MWSTSatzDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDMWST = Me.Columns("IDMWST")
            Me.columnProzentsatz = Me.Columns("Prozentsatz")
            Me.columnStandard = Me.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDMWST = New Global.System.Data.DataColumn("IDMWST", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDMWST)
            Me.columnProzentsatz = New Global.System.Data.DataColumn("Prozentsatz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnProzentsatz)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDMWST}, true))
            Me.columnIDMWST.AllowDBNull = false
            Me.columnIDMWST.Unique = true
        End Sub

        Public Function NewDef1MWSTSatzRow() As Def1MWSTSatzRow
            Return CType(Me.NewRow,Def1MWSTSatzRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1MWSTSatzRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1MWSTSatzRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1MWSTSatzRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1MWSTSatzRowChanged(Me, New Def1MWSTSatzRowChangeEvent(CType(e.Row,Def1MWSTSatzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1MWSTSatzRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1MWSTSatzRowChanging(Me, New Def1MWSTSatzRowChangeEvent(CType(e.Row,Def1MWSTSatzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1MWSTSatzRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1MWSTSatzRowDeleted(Me, New Def1MWSTSatzRowChangeEvent(CType(e.Row,Def1MWSTSatzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1MWSTSatzRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1MWSTSatzRowDeleting(Me, New Def1MWSTSatzRowChangeEvent(CType(e.Row,Def1MWSTSatzRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1MWSTSatzRow(ByVal row As Def1MWSTSatzRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1MWSTSatzRow
        Inherits Global.System.Data.DataRow

        Private tableDef1MWSTSatz As Def1MWSTSatzDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1MWSTSatz = CType(Me.Table,Def1MWSTSatzDataTable)
        End Sub

        Public Property IDMWST() As Short
            Get
                Return CType(Me(Me.tableDef1MWSTSatz.IDMWSTColumn),Short)
            End Get
            Set
                Me(Me.tableDef1MWSTSatz.IDMWSTColumn) = value
            End Set
        End Property

        Public Property Prozentsatz() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDef1MWSTSatz.ProzentsatzColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1MWSTSatz.ProzentsatzColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1MWSTSatz.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1MWSTSatz.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1MWSTSatzRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1MWSTSatzRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1MWSTSatzRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1MWSTSatzRow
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
            Me.columnIDZahl = Me.Columns("IDZahl")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnStandard = Me.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDZahl = New Global.System.Data.DataColumn("IDZahl", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDZahl)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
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
    Partial Public Class Def1GueteklassenDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDGQual As Global.System.Data.DataColumn

        Private columnIDGuete As Global.System.Data.DataColumn

        Private columnIDHKSSO As Global.System.Data.DataColumn

        Private columnBHDmin_cmmR As Global.System.Data.DataColumn

        Private columnELDATG As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnGuete As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Gueteklassen"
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

        Friend ReadOnly Property IDGQualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGQual
            End Get
        End Property

        Friend ReadOnly Property IDGueteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGuete
            End Get
        End Property

        Friend ReadOnly Property IDHKSSOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDHKSSO
            End Get
        End Property

        Friend ReadOnly Property BHDmin_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBHDmin_cmmR
            End Get
        End Property

        Friend ReadOnly Property ELDATGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELDATG
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property GueteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuete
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1GueteklassenRow
            Get
                Return CType(Me.Rows(index),Def1GueteklassenRow)
            End Get
        End Property

        Public Event Def1GueteklassenRowChanging As Def1GueteklassenRowChangeEventHandler

        Public Event Def1GueteklassenRowChanged As Def1GueteklassenRowChangeEventHandler

        Public Event Def1GueteklassenRowDeleting As Def1GueteklassenRowChangeEventHandler

        Public Event Def1GueteklassenRowDeleted As Def1GueteklassenRowChangeEventHandler

        Public Overloads Sub AddDef1GueteklassenRow(ByVal row As Def1GueteklassenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1GueteklassenRow(ByVal IDGQual As Short, ByVal IDGuete As Short, ByVal IDHKSSO As Short, ByVal BHDmin_cmmR As Short, ByVal ELDATG As String, ByVal Germ As String, ByVal Guete As String, ByVal Standard As Boolean) As Def1GueteklassenRow
            Dim rowDef1GueteklassenRow As Def1GueteklassenRow = CType(Me.NewRow,Def1GueteklassenRow)
            rowDef1GueteklassenRow.ItemArray = New Object() {IDGQual, IDGuete, IDHKSSO, BHDmin_cmmR, ELDATG, Germ, Guete, Standard}
            Me.Rows.Add(rowDef1GueteklassenRow)
            Return rowDef1GueteklassenRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1GueteklassenDataTable = CType(MyBase.Clone,Def1GueteklassenDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1GueteklassenDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDGQual = Me.Columns("IDGQual")
            Me.columnIDGuete = Me.Columns("IDGuete")
            Me.columnIDHKSSO = Me.Columns("IDHKSSO")
            Me.columnBHDmin_cmmR = Me.Columns("BHDmin_cmmR")
            Me.columnELDATG = Me.Columns("ELDATG")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnGuete = Me.Columns("Guete")
            Me.columnStandard = Me.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDGQual = New Global.System.Data.DataColumn("IDGQual", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDGQual)
            Me.columnIDGuete = New Global.System.Data.DataColumn("IDGuete", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDGuete)
            Me.columnIDHKSSO = New Global.System.Data.DataColumn("IDHKSSO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDHKSSO)
            Me.columnBHDmin_cmmR = New Global.System.Data.DataColumn("BHDmin_cmmR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBHDmin_cmmR)
            Me.columnELDATG = New Global.System.Data.DataColumn("ELDATG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnELDATG)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnGuete = New Global.System.Data.DataColumn("Guete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGuete)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDGuete}, true))
            Me.columnIDGuete.AllowDBNull = false
            Me.columnIDGuete.Unique = true
        End Sub

        Public Function NewDef1GueteklassenRow() As Def1GueteklassenRow
            Return CType(Me.NewRow,Def1GueteklassenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1GueteklassenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1GueteklassenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1GueteklassenRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1GueteklassenRowChanged(Me, New Def1GueteklassenRowChangeEvent(CType(e.Row,Def1GueteklassenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1GueteklassenRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1GueteklassenRowChanging(Me, New Def1GueteklassenRowChangeEvent(CType(e.Row,Def1GueteklassenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1GueteklassenRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1GueteklassenRowDeleted(Me, New Def1GueteklassenRowChangeEvent(CType(e.Row,Def1GueteklassenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1GueteklassenRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1GueteklassenRowDeleting(Me, New Def1GueteklassenRowChangeEvent(CType(e.Row,Def1GueteklassenRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1GueteklassenRow(ByVal row As Def1GueteklassenRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1GueteklassenRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Gueteklassen As Def1GueteklassenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Gueteklassen = CType(Me.Table,Def1GueteklassenDataTable)
        End Sub

        Public Property IDGQual() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.IDGQualColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.IDGQualColumn) = value
            End Set
        End Property

        Public Property IDGuete() As Short
            Get
                Return CType(Me(Me.tableDef1Gueteklassen.IDGueteColumn),Short)
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.IDGueteColumn) = value
            End Set
        End Property

        Public Property IDHKSSO() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.IDHKSSOColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.IDHKSSOColumn) = value
            End Set
        End Property

        Public Property BHDmin_cmmR() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.BHDmin_cmmRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.BHDmin_cmmRColumn) = value
            End Set
        End Property

        Public Property ELDATG() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.ELDATGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.ELDATGColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.GermColumn) = value
            End Set
        End Property

        Public Property Guete() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.GueteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.GueteColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Gueteklassen.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Gueteklassen.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1GueteklassenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1GueteklassenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1GueteklassenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1GueteklassenRow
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
