Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaNVDerbholzDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaNVD As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaNVDerbholz"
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

        Friend ReadOnly Property IDBaNVDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaNVD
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaNVDerbholzRow
            Get
                Return CType(Me.Rows(index),DefBaNVDerbholzRow)
            End Get
        End Property

        Public Event DefBaNVDerbholzRowChanging As DefBaNVDerbholzRowChangeEventHandler

        Public Event DefBaNVDerbholzRowChanged As DefBaNVDerbholzRowChangeEventHandler

        Public Event DefBaNVDerbholzRowDeleting As DefBaNVDerbholzRowChangeEventHandler

        Public Event DefBaNVDerbholzRowDeleted As DefBaNVDerbholzRowChangeEventHandler

        Public Overloads Sub AddDefBaNVDerbholzRow(ByVal row As DefBaNVDerbholzRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaNVDerbholzRow(ByVal IDBaNVD As Short, ByVal Germ As String) As DefBaNVDerbholzRow
            Dim rowDefBaNVDerbholzRow As DefBaNVDerbholzRow = CType(Me.NewRow,DefBaNVDerbholzRow)
            rowDefBaNVDerbholzRow.ItemArray = New Object() {IDBaNVD, Germ}
            Me.Rows.Add(rowDefBaNVDerbholzRow)
            Return rowDefBaNVDerbholzRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaNVDerbholzDataTable = CType(MyBase.Clone,DefBaNVDerbholzDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaNVDerbholzDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaNVD = Me.Columns("IDBaNVD")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaNVD = New Global.System.Data.DataColumn("IDBaNVD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaNVD)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaNVD}, true))
            Me.columnIDBaNVD.AllowDBNull = false
            Me.columnIDBaNVD.Unique = true
        End Sub

        Public Function NewDefBaNVDerbholzRow() As DefBaNVDerbholzRow
            Return CType(Me.NewRow,DefBaNVDerbholzRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaNVDerbholzRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaNVDerbholzRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaNVDerbholzRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaNVDerbholzRowChanged(Me, New DefBaNVDerbholzRowChangeEvent(CType(e.Row,DefBaNVDerbholzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaNVDerbholzRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaNVDerbholzRowChanging(Me, New DefBaNVDerbholzRowChangeEvent(CType(e.Row,DefBaNVDerbholzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaNVDerbholzRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaNVDerbholzRowDeleted(Me, New DefBaNVDerbholzRowChangeEvent(CType(e.Row,DefBaNVDerbholzRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaNVDerbholzRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaNVDerbholzRowDeleting(Me, New DefBaNVDerbholzRowChangeEvent(CType(e.Row,DefBaNVDerbholzRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaNVDerbholzRow(ByVal row As DefBaNVDerbholzRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaNVDerbholzRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaNVDerbholz As DefBaNVDerbholzDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaNVDerbholz = CType(Me.Table,DefBaNVDerbholzDataTable)
        End Sub

        Public Property IDBaNVD() As Short
            Get
                Return CType(Me(Me.tableDefBaNVDerbholz.IDBaNVDColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaNVDerbholz.IDBaNVDColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaNVDerbholz.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaNVDerbholz.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaNVDerbholzRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaNVDerbholzRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaNVDerbholzRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaNVDerbholzRow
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
    Partial Public Class DefBaBHDKurveDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBHDKurve As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaBHDKurve"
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

        Friend ReadOnly Property IDBHDKurveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBHDKurve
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaBHDKurveRow
            Get
                Return CType(Me.Rows(index),DefBaBHDKurveRow)
            End Get
        End Property

        Public Event DefBaBHDKurveRowChanging As DefBaBHDKurveRowChangeEventHandler

        Public Event DefBaBHDKurveRowChanged As DefBaBHDKurveRowChangeEventHandler

        Public Event DefBaBHDKurveRowDeleting As DefBaBHDKurveRowChangeEventHandler

        Public Event DefBaBHDKurveRowDeleted As DefBaBHDKurveRowChangeEventHandler

        Public Overloads Sub AddDefBaBHDKurveRow(ByVal row As DefBaBHDKurveRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaBHDKurveRow(ByVal IDBHDKurve As Short, ByVal Germ As String) As DefBaBHDKurveRow
            Dim rowDefBaBHDKurveRow As DefBaBHDKurveRow = CType(Me.NewRow,DefBaBHDKurveRow)
            rowDefBaBHDKurveRow.ItemArray = New Object() {IDBHDKurve, Germ}
            Me.Rows.Add(rowDefBaBHDKurveRow)
            Return rowDefBaBHDKurveRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaBHDKurveDataTable = CType(MyBase.Clone,DefBaBHDKurveDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaBHDKurveDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBHDKurve = Me.Columns("IDBHDKurve")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBHDKurve = New Global.System.Data.DataColumn("IDBHDKurve", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBHDKurve)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBHDKurve}, true))
            Me.columnIDBHDKurve.AllowDBNull = false
            Me.columnIDBHDKurve.Unique = true
        End Sub

        Public Function NewDefBaBHDKurveRow() As DefBaBHDKurveRow
            Return CType(Me.NewRow,DefBaBHDKurveRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaBHDKurveRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaBHDKurveRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaBHDKurveRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaBHDKurveRowChanged(Me, New DefBaBHDKurveRowChangeEvent(CType(e.Row,DefBaBHDKurveRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaBHDKurveRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaBHDKurveRowChanging(Me, New DefBaBHDKurveRowChangeEvent(CType(e.Row,DefBaBHDKurveRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaBHDKurveRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaBHDKurveRowDeleted(Me, New DefBaBHDKurveRowChangeEvent(CType(e.Row,DefBaBHDKurveRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaBHDKurveRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaBHDKurveRowDeleting(Me, New DefBaBHDKurveRowChangeEvent(CType(e.Row,DefBaBHDKurveRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaBHDKurveRow(ByVal row As DefBaBHDKurveRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaBHDKurveRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaBHDKurve As DefBaBHDKurveDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaBHDKurve = CType(Me.Table,DefBaBHDKurveDataTable)
        End Sub

        Public Property IDBHDKurve() As Short
            Get
                Return CType(Me(Me.tableDefBaBHDKurve.IDBHDKurveColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaBHDKurve.IDBHDKurveColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaBHDKurve.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaBHDKurve.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaBHDKurveRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaBHDKurveRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaBHDKurveRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaBHDKurveRow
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
    Partial Public Class DefBamRDmBHDDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDmRDmBHD As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBamRDmBHD"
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

        Friend ReadOnly Property IDmRDmBHDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDmRDmBHD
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBamRDmBHDRow
            Get
                Return CType(Me.Rows(index),DefBamRDmBHDRow)
            End Get
        End Property

        Public Event DefBamRDmBHDRowChanging As DefBamRDmBHDRowChangeEventHandler

        Public Event DefBamRDmBHDRowChanged As DefBamRDmBHDRowChangeEventHandler

        Public Event DefBamRDmBHDRowDeleting As DefBamRDmBHDRowChangeEventHandler

        Public Event DefBamRDmBHDRowDeleted As DefBamRDmBHDRowChangeEventHandler

        Public Overloads Sub AddDefBamRDmBHDRow(ByVal row As DefBamRDmBHDRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBamRDmBHDRow(ByVal IDmRDmBHD As Short, ByVal Germ As String) As DefBamRDmBHDRow
            Dim rowDefBamRDmBHDRow As DefBamRDmBHDRow = CType(Me.NewRow,DefBamRDmBHDRow)
            rowDefBamRDmBHDRow.ItemArray = New Object() {IDmRDmBHD, Germ}
            Me.Rows.Add(rowDefBamRDmBHDRow)
            Return rowDefBamRDmBHDRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBamRDmBHDDataTable = CType(MyBase.Clone,DefBamRDmBHDDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBamRDmBHDDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDmRDmBHD = Me.Columns("IDmRDmBHD")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDmRDmBHD = New Global.System.Data.DataColumn("IDmRDmBHD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDmRDmBHD)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDmRDmBHD}, true))
            Me.columnIDmRDmBHD.AllowDBNull = false
            Me.columnIDmRDmBHD.Unique = true
        End Sub

        Public Function NewDefBamRDmBHDRow() As DefBamRDmBHDRow
            Return CType(Me.NewRow,DefBamRDmBHDRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBamRDmBHDRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBamRDmBHDRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBamRDmBHDRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBamRDmBHDRowChanged(Me, New DefBamRDmBHDRowChangeEvent(CType(e.Row,DefBamRDmBHDRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBamRDmBHDRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBamRDmBHDRowChanging(Me, New DefBamRDmBHDRowChangeEvent(CType(e.Row,DefBamRDmBHDRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBamRDmBHDRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBamRDmBHDRowDeleted(Me, New DefBamRDmBHDRowChangeEvent(CType(e.Row,DefBamRDmBHDRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBamRDmBHDRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBamRDmBHDRowDeleting(Me, New DefBamRDmBHDRowChangeEvent(CType(e.Row,DefBamRDmBHDRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBamRDmBHDRow(ByVal row As DefBamRDmBHDRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBamRDmBHDRow
        Inherits Global.System.Data.DataRow

        Private tableDefBamRDmBHD As DefBamRDmBHDDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBamRDmBHD = CType(Me.Table,DefBamRDmBHDDataTable)
        End Sub

        Public Property IDmRDmBHD() As Short
            Get
                Return CType(Me(Me.tableDefBamRDmBHD.IDmRDmBHDColumn),Short)
            End Get
            Set
                Me(Me.tableDefBamRDmBHD.IDmRDmBHDColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBamRDmBHD.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBamRDmBHD.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBamRDmBHDRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBamRDmBHDRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBamRDmBHDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBamRDmBHDRow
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
    Partial Public Class DefBaAstdurchmesserDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaAst As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaAstdurchmesser"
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

        Friend ReadOnly Property IDBaAstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaAst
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaAstdurchmesserRow
            Get
                Return CType(Me.Rows(index),DefBaAstdurchmesserRow)
            End Get
        End Property

        Public Event DefBaAstdurchmesserRowChanging As DefBaAstdurchmesserRowChangeEventHandler

        Public Event DefBaAstdurchmesserRowChanged As DefBaAstdurchmesserRowChangeEventHandler

        Public Event DefBaAstdurchmesserRowDeleting As DefBaAstdurchmesserRowChangeEventHandler

        Public Event DefBaAstdurchmesserRowDeleted As DefBaAstdurchmesserRowChangeEventHandler

        Public Overloads Sub AddDefBaAstdurchmesserRow(ByVal row As DefBaAstdurchmesserRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaAstdurchmesserRow(ByVal IDBaAst As Short, ByVal Germ As String) As DefBaAstdurchmesserRow
            Dim rowDefBaAstdurchmesserRow As DefBaAstdurchmesserRow = CType(Me.NewRow,DefBaAstdurchmesserRow)
            rowDefBaAstdurchmesserRow.ItemArray = New Object() {IDBaAst, Germ}
            Me.Rows.Add(rowDefBaAstdurchmesserRow)
            Return rowDefBaAstdurchmesserRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaAstdurchmesserDataTable = CType(MyBase.Clone,DefBaAstdurchmesserDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaAstdurchmesserDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaAst = Me.Columns("IDBaAst")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaAst = New Global.System.Data.DataColumn("IDBaAst", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaAst)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaAst}, true))
            Me.columnIDBaAst.AllowDBNull = false
            Me.columnIDBaAst.Unique = true
        End Sub

        Public Function NewDefBaAstdurchmesserRow() As DefBaAstdurchmesserRow
            Return CType(Me.NewRow,DefBaAstdurchmesserRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaAstdurchmesserRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaAstdurchmesserRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaAstdurchmesserRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaAstdurchmesserRowChanged(Me, New DefBaAstdurchmesserRowChangeEvent(CType(e.Row,DefBaAstdurchmesserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaAstdurchmesserRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaAstdurchmesserRowChanging(Me, New DefBaAstdurchmesserRowChangeEvent(CType(e.Row,DefBaAstdurchmesserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaAstdurchmesserRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaAstdurchmesserRowDeleted(Me, New DefBaAstdurchmesserRowChangeEvent(CType(e.Row,DefBaAstdurchmesserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaAstdurchmesserRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaAstdurchmesserRowDeleting(Me, New DefBaAstdurchmesserRowChangeEvent(CType(e.Row,DefBaAstdurchmesserRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaAstdurchmesserRow(ByVal row As DefBaAstdurchmesserRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaAstdurchmesserRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaAstdurchmesser As DefBaAstdurchmesserDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaAstdurchmesser = CType(Me.Table,DefBaAstdurchmesserDataTable)
        End Sub

        Public Property IDBaAst() As Short
            Get
                Return CType(Me(Me.tableDefBaAstdurchmesser.IDBaAstColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaAstdurchmesser.IDBaAstColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaAstdurchmesser.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaAstdurchmesser.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaAstdurchmesserRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaAstdurchmesserRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaAstdurchmesserRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaAstdurchmesserRow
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
