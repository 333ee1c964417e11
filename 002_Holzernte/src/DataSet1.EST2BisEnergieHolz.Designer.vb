Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEST2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaEST As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaEST2"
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

        Friend ReadOnly Property IDBaESTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaEST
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaEST2Row
            Get
                Return CType(Me.Rows(index),DefBaEST2Row)
            End Get
        End Property

        Public Event DefBaEST2RowChanging As DefBaEST2RowChangeEventHandler

        Public Event DefBaEST2RowChanged As DefBaEST2RowChangeEventHandler

        Public Event DefBaEST2RowDeleting As DefBaEST2RowChangeEventHandler

        Public Event DefBaEST2RowDeleted As DefBaEST2RowChangeEventHandler

        Public Overloads Sub AddDefBaEST2Row(ByVal row As DefBaEST2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaEST2Row(ByVal IDBaEST As Short, ByVal Germ As String) As DefBaEST2Row
            Dim rowDefBaEST2Row As DefBaEST2Row = CType(Me.NewRow,DefBaEST2Row)
            rowDefBaEST2Row.ItemArray = New Object() {IDBaEST, Germ}
            Me.Rows.Add(rowDefBaEST2Row)
            Return rowDefBaEST2Row
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaEST2DataTable = CType(MyBase.Clone,DefBaEST2DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaEST2DataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaEST = Me.Columns("IDBaEST")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaEST = New Global.System.Data.DataColumn("IDBaEST", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaEST)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaEST}, true))
            Me.columnIDBaEST.AllowDBNull = false
            Me.columnIDBaEST.Unique = true
        End Sub

        Public Function NewDefBaEST2Row() As DefBaEST2Row
            Return CType(Me.NewRow,DefBaEST2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaEST2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaEST2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaEST2RowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaEST2RowChanged(Me, New DefBaEST2RowChangeEvent(CType(e.Row,DefBaEST2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaEST2RowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaEST2RowChanging(Me, New DefBaEST2RowChangeEvent(CType(e.Row,DefBaEST2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaEST2RowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaEST2RowDeleted(Me, New DefBaEST2RowChangeEvent(CType(e.Row,DefBaEST2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaEST2RowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaEST2RowDeleting(Me, New DefBaEST2RowChangeEvent(CType(e.Row,DefBaEST2Row), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaEST2Row(ByVal row As DefBaEST2Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEST2Row
        Inherits Global.System.Data.DataRow

        Private tableDefBaEST2 As DefBaEST2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaEST2 = CType(Me.Table,DefBaEST2DataTable)
        End Sub

        Public Property IDBaEST() As Short
            Get
                Return CType(Me(Me.tableDefBaEST2.IDBaESTColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaEST2.IDBaESTColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaEST2.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaEST2.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEST2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaEST2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaEST2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaEST2Row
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
    Partial Public Class DefBaFormigkeitDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaForm As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaFormigkeit"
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

        Friend ReadOnly Property IDBaFormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaForm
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaFormigkeitRow
            Get
                Return CType(Me.Rows(index),DefBaFormigkeitRow)
            End Get
        End Property

        Public Event DefBaFormigkeitRowChanging As DefBaFormigkeitRowChangeEventHandler

        Public Event DefBaFormigkeitRowChanged As DefBaFormigkeitRowChangeEventHandler

        Public Event DefBaFormigkeitRowDeleting As DefBaFormigkeitRowChangeEventHandler

        Public Event DefBaFormigkeitRowDeleted As DefBaFormigkeitRowChangeEventHandler

        Public Overloads Sub AddDefBaFormigkeitRow(ByVal row As DefBaFormigkeitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaFormigkeitRow(ByVal IDBaForm As Short, ByVal Germ As String) As DefBaFormigkeitRow
            Dim rowDefBaFormigkeitRow As DefBaFormigkeitRow = CType(Me.NewRow,DefBaFormigkeitRow)
            rowDefBaFormigkeitRow.ItemArray = New Object() {IDBaForm, Germ}
            Me.Rows.Add(rowDefBaFormigkeitRow)
            Return rowDefBaFormigkeitRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaFormigkeitDataTable = CType(MyBase.Clone,DefBaFormigkeitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaFormigkeitDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaForm = Me.Columns("IDBaForm")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaForm = New Global.System.Data.DataColumn("IDBaForm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaForm)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaForm}, true))
            Me.columnIDBaForm.AllowDBNull = false
            Me.columnIDBaForm.Unique = true
        End Sub

        Public Function NewDefBaFormigkeitRow() As DefBaFormigkeitRow
            Return CType(Me.NewRow,DefBaFormigkeitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaFormigkeitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaFormigkeitRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaFormigkeitRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaFormigkeitRowChanged(Me, New DefBaFormigkeitRowChangeEvent(CType(e.Row,DefBaFormigkeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaFormigkeitRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaFormigkeitRowChanging(Me, New DefBaFormigkeitRowChangeEvent(CType(e.Row,DefBaFormigkeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaFormigkeitRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaFormigkeitRowDeleted(Me, New DefBaFormigkeitRowChangeEvent(CType(e.Row,DefBaFormigkeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaFormigkeitRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaFormigkeitRowDeleting(Me, New DefBaFormigkeitRowChangeEvent(CType(e.Row,DefBaFormigkeitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaFormigkeitRow(ByVal row As DefBaFormigkeitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaFormigkeitRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaFormigkeit As DefBaFormigkeitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaFormigkeit = CType(Me.Table,DefBaFormigkeitDataTable)
        End Sub

        Public Property IDBaForm() As Short
            Get
                Return CType(Me(Me.tableDefBaFormigkeit.IDBaFormColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaFormigkeit.IDBaFormColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaFormigkeit.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaFormigkeit.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaFormigkeitRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaFormigkeitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaFormigkeitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaFormigkeitRow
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
    Partial Public Class DefBaSchaftformDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaSF As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaSchaftform"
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

        Friend ReadOnly Property IDBaSFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaSF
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaSchaftformRow
            Get
                Return CType(Me.Rows(index),DefBaSchaftformRow)
            End Get
        End Property

        Public Event DefBaSchaftformRowChanging As DefBaSchaftformRowChangeEventHandler

        Public Event DefBaSchaftformRowChanged As DefBaSchaftformRowChangeEventHandler

        Public Event DefBaSchaftformRowDeleting As DefBaSchaftformRowChangeEventHandler

        Public Event DefBaSchaftformRowDeleted As DefBaSchaftformRowChangeEventHandler

        Public Overloads Sub AddDefBaSchaftformRow(ByVal row As DefBaSchaftformRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaSchaftformRow(ByVal IDBaSF As Short, ByVal Germ As String) As DefBaSchaftformRow
            Dim rowDefBaSchaftformRow As DefBaSchaftformRow = CType(Me.NewRow,DefBaSchaftformRow)
            rowDefBaSchaftformRow.ItemArray = New Object() {IDBaSF, Germ}
            Me.Rows.Add(rowDefBaSchaftformRow)
            Return rowDefBaSchaftformRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaSchaftformDataTable = CType(MyBase.Clone,DefBaSchaftformDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaSchaftformDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaSF = Me.Columns("IDBaSF")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaSF = New Global.System.Data.DataColumn("IDBaSF", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaSF)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaSF}, true))
            Me.columnIDBaSF.AllowDBNull = false
            Me.columnIDBaSF.Unique = true
        End Sub

        Public Function NewDefBaSchaftformRow() As DefBaSchaftformRow
            Return CType(Me.NewRow,DefBaSchaftformRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaSchaftformRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaSchaftformRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaSchaftformRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaSchaftformRowChanged(Me, New DefBaSchaftformRowChangeEvent(CType(e.Row,DefBaSchaftformRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaSchaftformRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaSchaftformRowChanging(Me, New DefBaSchaftformRowChangeEvent(CType(e.Row,DefBaSchaftformRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaSchaftformRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaSchaftformRowDeleted(Me, New DefBaSchaftformRowChangeEvent(CType(e.Row,DefBaSchaftformRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaSchaftformRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaSchaftformRowDeleting(Me, New DefBaSchaftformRowChangeEvent(CType(e.Row,DefBaSchaftformRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaSchaftformRow(ByVal row As DefBaSchaftformRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaSchaftformRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaSchaftform As DefBaSchaftformDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaSchaftform = CType(Me.Table,DefBaSchaftformDataTable)
        End Sub

        Public Property IDBaSF() As Short
            Get
                Return CType(Me(Me.tableDefBaSchaftform.IDBaSFColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaSchaftform.IDBaSFColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaSchaftform.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaSchaftform.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaSchaftformRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaSchaftformRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaSchaftformRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaSchaftformRow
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
    Partial Public Class DefBaEnergieHolzDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaEH As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaEnergieHolz"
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

        Friend ReadOnly Property IDBaEHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaEH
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaEnergieHolzRow
            Get
                Return CType(Me.Rows(index),DefBaEnergieHolzRow)
            End Get
        End Property

        Public Event DefBaEnergieHolzRowChanging As DefBaEnergieHolzRowChangeEventHandler

        Public Event DefBaEnergieHolzRowChanged As DefBaEnergieHolzRowChangeEventHandler

        Public Event DefBaEnergieHolzRowDeleting As DefBaEnergieHolzRowChangeEventHandler

        Public Event DefBaEnergieHolzRowDeleted As DefBaEnergieHolzRowChangeEventHandler

        Public Overloads Sub AddDefBaEnergieHolzRow(ByVal row As DefBaEnergieHolzRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaEnergieHolzRow(ByVal IDBaEH As Short, ByVal Germ As String) As DefBaEnergieHolzRow
            Dim rowDefBaEnergieHolzRow As DefBaEnergieHolzRow = CType(Me.NewRow,DefBaEnergieHolzRow)
            rowDefBaEnergieHolzRow.ItemArray = New Object() {IDBaEH, Germ}
            Me.Rows.Add(rowDefBaEnergieHolzRow)
            Return rowDefBaEnergieHolzRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaEnergieHolzDataTable = CType(MyBase.Clone,DefBaEnergieHolzDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaEnergieHolzDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaEH = Me.Columns("IDBaEH")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaEH = New Global.System.Data.DataColumn("IDBaEH", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaEH)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaEH}, true))
            Me.columnIDBaEH.AllowDBNull = false
            Me.columnIDBaEH.Unique = true
        End Sub

        Public Function NewDefBaEnergieHolzRow() As DefBaEnergieHolzRow
            Return CType(Me.NewRow,DefBaEnergieHolzRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaEnergieHolzRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaEnergieHolzRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaEnergieHolzRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaEnergieHolzRowChanged(Me, New DefBaEnergieHolzRowChangeEvent(CType(e.Row,DefBaEnergieHolzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaEnergieHolzRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaEnergieHolzRowChanging(Me, New DefBaEnergieHolzRowChangeEvent(CType(e.Row,DefBaEnergieHolzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaEnergieHolzRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaEnergieHolzRowDeleted(Me, New DefBaEnergieHolzRowChangeEvent(CType(e.Row,DefBaEnergieHolzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaEnergieHolzRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaEnergieHolzRowDeleting(Me, New DefBaEnergieHolzRowChangeEvent(CType(e.Row,DefBaEnergieHolzRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaEnergieHolzRow(ByVal row As DefBaEnergieHolzRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEnergieHolzRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaEnergieHolz As DefBaEnergieHolzDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaEnergieHolz = CType(Me.Table,DefBaEnergieHolzDataTable)
        End Sub

        Public Property IDBaEH() As Short
            Get
                Return CType(Me(Me.tableDefBaEnergieHolz.IDBaEHColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaEnergieHolz.IDBaEHColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaEnergieHolz.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaEnergieHolz.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEnergieHolzRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaEnergieHolzRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaEnergieHolzRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaEnergieHolzRow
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
