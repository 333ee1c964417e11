Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaHoehenstufeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaHoehenstufe As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaHoehenstufe"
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

        Friend ReadOnly Property IDBaHoehenstufeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaHoehenstufe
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaHoehenstufeRow
            Get
                Return CType(Me.Rows(index),DefBaHoehenstufeRow)
            End Get
        End Property

        Public Event DefBaHoehenstufeRowChanging As DefBaHoehenstufeRowChangeEventHandler

        Public Event DefBaHoehenstufeRowChanged As DefBaHoehenstufeRowChangeEventHandler

        Public Event DefBaHoehenstufeRowDeleting As DefBaHoehenstufeRowChangeEventHandler

        Public Event DefBaHoehenstufeRowDeleted As DefBaHoehenstufeRowChangeEventHandler

        Public Overloads Sub AddDefBaHoehenstufeRow(ByVal row As DefBaHoehenstufeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaHoehenstufeRow(ByVal IDBaHoehenstufe As Short, ByVal Germ As String) As DefBaHoehenstufeRow
            Dim rowDefBaHoehenstufeRow As DefBaHoehenstufeRow = CType(Me.NewRow,DefBaHoehenstufeRow)
            rowDefBaHoehenstufeRow.ItemArray = New Object() {IDBaHoehenstufe, Germ}
            Me.Rows.Add(rowDefBaHoehenstufeRow)
            Return rowDefBaHoehenstufeRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaHoehenstufeDataTable = CType(MyBase.Clone,DefBaHoehenstufeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaHoehenstufeDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaHoehenstufe = Me.Columns("IDBaHoehenstufe")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaHoehenstufe = New Global.System.Data.DataColumn("IDBaHoehenstufe", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaHoehenstufe)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaHoehenstufe}, true))
            Me.columnIDBaHoehenstufe.AllowDBNull = false
            Me.columnIDBaHoehenstufe.Unique = true
        End Sub

        Public Function NewDefBaHoehenstufeRow() As DefBaHoehenstufeRow
            Return CType(Me.NewRow,DefBaHoehenstufeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaHoehenstufeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaHoehenstufeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaHoehenstufeRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenstufeRowChanged(Me, New DefBaHoehenstufeRowChangeEvent(CType(e.Row,DefBaHoehenstufeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaHoehenstufeRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenstufeRowChanging(Me, New DefBaHoehenstufeRowChangeEvent(CType(e.Row,DefBaHoehenstufeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaHoehenstufeRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenstufeRowDeleted(Me, New DefBaHoehenstufeRowChangeEvent(CType(e.Row,DefBaHoehenstufeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaHoehenstufeRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenstufeRowDeleting(Me, New DefBaHoehenstufeRowChangeEvent(CType(e.Row,DefBaHoehenstufeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaHoehenstufeRow(ByVal row As DefBaHoehenstufeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaHoehenstufeRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaHoehenstufe As DefBaHoehenstufeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaHoehenstufe = CType(Me.Table,DefBaHoehenstufeDataTable)
        End Sub

        Public Property IDBaHoehenstufe() As Short
            Get
                Return CType(Me(Me.tableDefBaHoehenstufe.IDBaHoehenstufeColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaHoehenstufe.IDBaHoehenstufeColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaHoehenstufe.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaHoehenstufe.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaHoehenstufeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaHoehenstufeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaHoehenstufeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaHoehenstufeRow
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
    Partial Public Class DefBaAufarbeitungszopfDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaAuf As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaAufarbeitungszopf"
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

        Friend ReadOnly Property IDBaAufColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaAuf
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaAufarbeitungszopfRow
            Get
                Return CType(Me.Rows(index),DefBaAufarbeitungszopfRow)
            End Get
        End Property

        Public Event DefBaAufarbeitungszopfRowChanging As DefBaAufarbeitungszopfRowChangeEventHandler

        Public Event DefBaAufarbeitungszopfRowChanged As DefBaAufarbeitungszopfRowChangeEventHandler

        Public Event DefBaAufarbeitungszopfRowDeleting As DefBaAufarbeitungszopfRowChangeEventHandler

        Public Event DefBaAufarbeitungszopfRowDeleted As DefBaAufarbeitungszopfRowChangeEventHandler

        Public Overloads Sub AddDefBaAufarbeitungszopfRow(ByVal row As DefBaAufarbeitungszopfRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaAufarbeitungszopfRow(ByVal IDBaAuf As Short, ByVal Germ As String) As DefBaAufarbeitungszopfRow
            Dim rowDefBaAufarbeitungszopfRow As DefBaAufarbeitungszopfRow = CType(Me.NewRow,DefBaAufarbeitungszopfRow)
            rowDefBaAufarbeitungszopfRow.ItemArray = New Object() {IDBaAuf, Germ}
            Me.Rows.Add(rowDefBaAufarbeitungszopfRow)
            Return rowDefBaAufarbeitungszopfRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaAufarbeitungszopfDataTable = CType(MyBase.Clone,DefBaAufarbeitungszopfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaAufarbeitungszopfDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaAuf = Me.Columns("IDBaAuf")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaAuf = New Global.System.Data.DataColumn("IDBaAuf", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaAuf)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaAuf}, true))
            Me.columnIDBaAuf.AllowDBNull = false
            Me.columnIDBaAuf.Unique = true
        End Sub

        Public Function NewDefBaAufarbeitungszopfRow() As DefBaAufarbeitungszopfRow
            Return CType(Me.NewRow,DefBaAufarbeitungszopfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaAufarbeitungszopfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaAufarbeitungszopfRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaAufarbeitungszopfRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaAufarbeitungszopfRowChanged(Me, New DefBaAufarbeitungszopfRowChangeEvent(CType(e.Row,DefBaAufarbeitungszopfRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaAufarbeitungszopfRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaAufarbeitungszopfRowChanging(Me, New DefBaAufarbeitungszopfRowChangeEvent(CType(e.Row,DefBaAufarbeitungszopfRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaAufarbeitungszopfRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaAufarbeitungszopfRowDeleted(Me, New DefBaAufarbeitungszopfRowChangeEvent(CType(e.Row,DefBaAufarbeitungszopfRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaAufarbeitungszopfRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaAufarbeitungszopfRowDeleting(Me, New DefBaAufarbeitungszopfRowChangeEvent(CType(e.Row,DefBaAufarbeitungszopfRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaAufarbeitungszopfRow(ByVal row As DefBaAufarbeitungszopfRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaAufarbeitungszopfRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaAufarbeitungszopf As DefBaAufarbeitungszopfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaAufarbeitungszopf = CType(Me.Table,DefBaAufarbeitungszopfDataTable)
        End Sub

        Public Property IDBaAuf() As Short
            Get
                Return CType(Me(Me.tableDefBaAufarbeitungszopf.IDBaAufColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaAufarbeitungszopf.IDBaAufColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaAufarbeitungszopf.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaAufarbeitungszopf.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaAufarbeitungszopfRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaAufarbeitungszopfRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaAufarbeitungszopfRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaAufarbeitungszopfRow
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
    Partial Public Class DefBaRindeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaRD As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaRinde"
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

        Friend ReadOnly Property IDBaRDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaRD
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaRindeRow
            Get
                Return CType(Me.Rows(index),DefBaRindeRow)
            End Get
        End Property

        Public Event DefBaRindeRowChanging As DefBaRindeRowChangeEventHandler

        Public Event DefBaRindeRowChanged As DefBaRindeRowChangeEventHandler

        Public Event DefBaRindeRowDeleting As DefBaRindeRowChangeEventHandler

        Public Event DefBaRindeRowDeleted As DefBaRindeRowChangeEventHandler

        Public Overloads Sub AddDefBaRindeRow(ByVal row As DefBaRindeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaRindeRow(ByVal IDBaRD As Short, ByVal Germ As String) As DefBaRindeRow
            Dim rowDefBaRindeRow As DefBaRindeRow = CType(Me.NewRow,DefBaRindeRow)
            rowDefBaRindeRow.ItemArray = New Object() {IDBaRD, Germ}
            Me.Rows.Add(rowDefBaRindeRow)
            Return rowDefBaRindeRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaRindeDataTable = CType(MyBase.Clone,DefBaRindeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaRindeDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaRD = Me.Columns("IDBaRD")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaRD = New Global.System.Data.DataColumn("IDBaRD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaRD)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaRD}, true))
            Me.columnIDBaRD.AllowDBNull = false
            Me.columnIDBaRD.Unique = true
        End Sub

        Public Function NewDefBaRindeRow() As DefBaRindeRow
            Return CType(Me.NewRow,DefBaRindeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaRindeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaRindeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaRindeRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaRindeRowChanged(Me, New DefBaRindeRowChangeEvent(CType(e.Row,DefBaRindeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaRindeRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaRindeRowChanging(Me, New DefBaRindeRowChangeEvent(CType(e.Row,DefBaRindeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaRindeRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaRindeRowDeleted(Me, New DefBaRindeRowChangeEvent(CType(e.Row,DefBaRindeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaRindeRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaRindeRowDeleting(Me, New DefBaRindeRowChangeEvent(CType(e.Row,DefBaRindeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaRindeRow(ByVal row As DefBaRindeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaRindeRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaRinde As DefBaRindeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaRinde = CType(Me.Table,DefBaRindeDataTable)
        End Sub

        Public Property IDBaRD() As Short
            Get
                Return CType(Me(Me.tableDefBaRinde.IDBaRDColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaRinde.IDBaRDColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaRinde.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaRinde.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaRindeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaRindeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaRindeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaRindeRow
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
    Partial Public Class DefBaEST1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaEST As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaEST1"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaEST1Row
            Get
                Return CType(Me.Rows(index),DefBaEST1Row)
            End Get
        End Property

        Public Event DefBaEST1RowChanging As DefBaEST1RowChangeEventHandler

        Public Event DefBaEST1RowChanged As DefBaEST1RowChangeEventHandler

        Public Event DefBaEST1RowDeleting As DefBaEST1RowChangeEventHandler

        Public Event DefBaEST1RowDeleted As DefBaEST1RowChangeEventHandler

        Public Overloads Sub AddDefBaEST1Row(ByVal row As DefBaEST1Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaEST1Row(ByVal IDBaEST As Short, ByVal Germ As String) As DefBaEST1Row
            Dim rowDefBaEST1Row As DefBaEST1Row = CType(Me.NewRow,DefBaEST1Row)
            rowDefBaEST1Row.ItemArray = New Object() {IDBaEST, Germ}
            Me.Rows.Add(rowDefBaEST1Row)
            Return rowDefBaEST1Row
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaEST1DataTable = CType(MyBase.Clone,DefBaEST1DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaEST1DataTable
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

        Public Function NewDefBaEST1Row() As DefBaEST1Row
            Return CType(Me.NewRow,DefBaEST1Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaEST1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaEST1Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaEST1RowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaEST1RowChanged(Me, New DefBaEST1RowChangeEvent(CType(e.Row,DefBaEST1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaEST1RowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaEST1RowChanging(Me, New DefBaEST1RowChangeEvent(CType(e.Row,DefBaEST1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaEST1RowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaEST1RowDeleted(Me, New DefBaEST1RowChangeEvent(CType(e.Row,DefBaEST1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaEST1RowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaEST1RowDeleting(Me, New DefBaEST1RowChangeEvent(CType(e.Row,DefBaEST1Row), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaEST1Row(ByVal row As DefBaEST1Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEST1Row
        Inherits Global.System.Data.DataRow

        Private tableDefBaEST1 As DefBaEST1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaEST1 = CType(Me.Table,DefBaEST1DataTable)
        End Sub

        Public Property IDBaEST() As Short
            Get
                Return CType(Me(Me.tableDefBaEST1.IDBaESTColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaEST1.IDBaESTColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaEST1.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaEST1.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaEST1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaEST1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaEST1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaEST1Row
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
