Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefUGRPDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnUGBez As Global.System.Data.DataColumn

        Private columnUGNam As Global.System.Data.DataColumn

        Private columnUGPrio As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefUGRP"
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

        Friend ReadOnly Property UGBezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUGBez
            End Get
        End Property

        Friend ReadOnly Property UGNamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUGNam
            End Get
        End Property

        Friend ReadOnly Property UGPrioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUGPrio
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefUGRPRow
            Get
                Return CType(Me.Rows(index),DefUGRPRow)
            End Get
        End Property

        Public Event DefUGRPRowChanging As DefUGRPRowChangeEventHandler

        Public Event DefUGRPRowChanged As DefUGRPRowChangeEventHandler

        Public Event DefUGRPRowDeleting As DefUGRPRowChangeEventHandler

        Public Event DefUGRPRowDeleted As DefUGRPRowChangeEventHandler

        Public Overloads Sub AddDefUGRPRow(ByVal row As DefUGRPRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefUGRPRow(ByVal UGBez As String, ByVal UGNam As String, ByVal UGPrio As Short) As DefUGRPRow
            Dim rowDefUGRPRow As DefUGRPRow = CType(Me.NewRow,DefUGRPRow)
            rowDefUGRPRow.ItemArray = New Object() {UGBez, UGNam, UGPrio}
            Me.Rows.Add(rowDefUGRPRow)
            Return rowDefUGRPRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefUGRPDataTable = CType(MyBase.Clone,DefUGRPDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefUGRPDataTable
        End Function

        Friend Sub InitVars()
            Me.columnUGBez = Me.Columns("UGBez")
            Me.columnUGNam = Me.Columns("UGNam")
            Me.columnUGPrio = Me.Columns("UGPrio")
        End Sub

        Private Sub InitClass()
            Me.columnUGBez = New Global.System.Data.DataColumn("UGBez", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUGBez)
            Me.columnUGNam = New Global.System.Data.DataColumn("UGNam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUGNam)
            Me.columnUGPrio = New Global.System.Data.DataColumn("UGPrio", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUGPrio)
        End Sub

        Public Function NewDefUGRPRow() As DefUGRPRow
            Return CType(Me.NewRow,DefUGRPRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefUGRPRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefUGRPRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefUGRPRowChangedEvent) Is Nothing) Then
                RaiseEvent DefUGRPRowChanged(Me, New DefUGRPRowChangeEvent(CType(e.Row,DefUGRPRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefUGRPRowChangingEvent) Is Nothing) Then
                RaiseEvent DefUGRPRowChanging(Me, New DefUGRPRowChangeEvent(CType(e.Row,DefUGRPRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefUGRPRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefUGRPRowDeleted(Me, New DefUGRPRowChangeEvent(CType(e.Row,DefUGRPRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefUGRPRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefUGRPRowDeleting(Me, New DefUGRPRowChangeEvent(CType(e.Row,DefUGRPRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefUGRPRow(ByVal row As DefUGRPRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefUGRPRow
        Inherits Global.System.Data.DataRow

        Private tableDefUGRP As DefUGRPDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefUGRP = CType(Me.Table,DefUGRPDataTable)
        End Sub

        Public Property UGBez() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefUGRP.UGBezColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefUGRP.UGBezColumn) = value
            End Set
        End Property

        Public Property UGNam() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefUGRP.UGNamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefUGRP.UGNamColumn) = value
            End Set
        End Property

        Public Property UGPrio() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDefUGRP.UGPrioColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefUGRP.UGPrioColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefUGRPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefUGRPRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefUGRPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefUGRPRow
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
    Partial Public Class DefBaGruppeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaGr As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnKurzgerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaGruppe"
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

        Friend ReadOnly Property IDBaGrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaGr
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property KurzgermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKurzgerm
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaGruppeRow
            Get
                Return CType(Me.Rows(index),DefBaGruppeRow)
            End Get
        End Property

        Public Event DefBaGruppeRowChanging As DefBaGruppeRowChangeEventHandler

        Public Event DefBaGruppeRowChanged As DefBaGruppeRowChangeEventHandler

        Public Event DefBaGruppeRowDeleting As DefBaGruppeRowChangeEventHandler

        Public Event DefBaGruppeRowDeleted As DefBaGruppeRowChangeEventHandler

        Public Overloads Sub AddDefBaGruppeRow(ByVal row As DefBaGruppeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaGruppeRow(ByVal IDBaGr As Short, ByVal Germ As String, ByVal Kurzgerm As String) As DefBaGruppeRow
            Dim rowDefBaGruppeRow As DefBaGruppeRow = CType(Me.NewRow,DefBaGruppeRow)
            rowDefBaGruppeRow.ItemArray = New Object() {IDBaGr, Germ, Kurzgerm}
            Me.Rows.Add(rowDefBaGruppeRow)
            Return rowDefBaGruppeRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaGruppeDataTable = CType(MyBase.Clone,DefBaGruppeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaGruppeDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaGr = Me.Columns("IDBaGr")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnKurzgerm = Me.Columns("Kurzgerm")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaGr = New Global.System.Data.DataColumn("IDBaGr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaGr)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnKurzgerm = New Global.System.Data.DataColumn("Kurzgerm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKurzgerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaGr}, true))
            Me.columnIDBaGr.AllowDBNull = false
            Me.columnIDBaGr.Unique = true
        End Sub

        Public Function NewDefBaGruppeRow() As DefBaGruppeRow
            Return CType(Me.NewRow,DefBaGruppeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaGruppeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaGruppeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaGruppeRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaGruppeRowChanged(Me, New DefBaGruppeRowChangeEvent(CType(e.Row,DefBaGruppeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaGruppeRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaGruppeRowChanging(Me, New DefBaGruppeRowChangeEvent(CType(e.Row,DefBaGruppeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaGruppeRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaGruppeRowDeleted(Me, New DefBaGruppeRowChangeEvent(CType(e.Row,DefBaGruppeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaGruppeRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaGruppeRowDeleting(Me, New DefBaGruppeRowChangeEvent(CType(e.Row,DefBaGruppeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaGruppeRow(ByVal row As DefBaGruppeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaGruppeRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaGruppe As DefBaGruppeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaGruppe = CType(Me.Table,DefBaGruppeDataTable)
        End Sub

        Public Property IDBaGr() As Short
            Get
                Return CType(Me(Me.tableDefBaGruppe.IDBaGrColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaGruppe.IDBaGrColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaGruppe.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaGruppe.GermColumn) = value
            End Set
        End Property

        Public Property Kurzgerm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaGruppe.KurzgermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaGruppe.KurzgermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaGruppeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaGruppeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaGruppeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaGruppeRow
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
    Partial Public Class DefBaBdatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaBD As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaBdat"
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

        Friend ReadOnly Property IDBaBDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaBD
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaBdatRow
            Get
                Return CType(Me.Rows(index),DefBaBdatRow)
            End Get
        End Property

        Public Event DefBaBdatRowChanging As DefBaBdatRowChangeEventHandler

        Public Event DefBaBdatRowChanged As DefBaBdatRowChangeEventHandler

        Public Event DefBaBdatRowDeleting As DefBaBdatRowChangeEventHandler

        Public Event DefBaBdatRowDeleted As DefBaBdatRowChangeEventHandler

        Public Overloads Sub AddDefBaBdatRow(ByVal row As DefBaBdatRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaBdatRow(ByVal IDBaBD As Short, ByVal Germ As String) As DefBaBdatRow
            Dim rowDefBaBdatRow As DefBaBdatRow = CType(Me.NewRow,DefBaBdatRow)
            rowDefBaBdatRow.ItemArray = New Object() {IDBaBD, Germ}
            Me.Rows.Add(rowDefBaBdatRow)
            Return rowDefBaBdatRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaBdatDataTable = CType(MyBase.Clone,DefBaBdatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaBdatDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaBD = Me.Columns("IDBaBD")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaBD = New Global.System.Data.DataColumn("IDBaBD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaBD)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaBD}, true))
            Me.columnIDBaBD.AllowDBNull = false
            Me.columnIDBaBD.Unique = true
        End Sub

        Public Function NewDefBaBdatRow() As DefBaBdatRow
            Return CType(Me.NewRow,DefBaBdatRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaBdatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaBdatRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaBdatRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaBdatRowChanged(Me, New DefBaBdatRowChangeEvent(CType(e.Row,DefBaBdatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaBdatRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaBdatRowChanging(Me, New DefBaBdatRowChangeEvent(CType(e.Row,DefBaBdatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaBdatRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaBdatRowDeleted(Me, New DefBaBdatRowChangeEvent(CType(e.Row,DefBaBdatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaBdatRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaBdatRowDeleting(Me, New DefBaBdatRowChangeEvent(CType(e.Row,DefBaBdatRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaBdatRow(ByVal row As DefBaBdatRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaBdatRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaBdat As DefBaBdatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaBdat = CType(Me.Table,DefBaBdatDataTable)
        End Sub

        Public Property IDBaBD() As Short
            Get
                Return CType(Me(Me.tableDefBaBdat.IDBaBDColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaBdat.IDBaBDColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaBdat.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaBdat.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaBdatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaBdatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaBdatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaBdatRow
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
    Partial Public Class DefBaHoehenkurvenDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaHK As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaHoehenkurven"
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

        Friend ReadOnly Property IDBaHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaHK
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaHoehenkurvenRow
            Get
                Return CType(Me.Rows(index),DefBaHoehenkurvenRow)
            End Get
        End Property

        Public Event DefBaHoehenkurvenRowChanging As DefBaHoehenkurvenRowChangeEventHandler

        Public Event DefBaHoehenkurvenRowChanged As DefBaHoehenkurvenRowChangeEventHandler

        Public Event DefBaHoehenkurvenRowDeleting As DefBaHoehenkurvenRowChangeEventHandler

        Public Event DefBaHoehenkurvenRowDeleted As DefBaHoehenkurvenRowChangeEventHandler

        Public Overloads Sub AddDefBaHoehenkurvenRow(ByVal row As DefBaHoehenkurvenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaHoehenkurvenRow(ByVal IDBaHK As Short, ByVal Germ As String) As DefBaHoehenkurvenRow
            Dim rowDefBaHoehenkurvenRow As DefBaHoehenkurvenRow = CType(Me.NewRow,DefBaHoehenkurvenRow)
            rowDefBaHoehenkurvenRow.ItemArray = New Object() {IDBaHK, Germ}
            Me.Rows.Add(rowDefBaHoehenkurvenRow)
            Return rowDefBaHoehenkurvenRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaHoehenkurvenDataTable = CType(MyBase.Clone,DefBaHoehenkurvenDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaHoehenkurvenDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaHK = Me.Columns("IDBaHK")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaHK = New Global.System.Data.DataColumn("IDBaHK", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaHK)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaHK}, true))
            Me.columnIDBaHK.AllowDBNull = false
            Me.columnIDBaHK.Unique = true
        End Sub

        Public Function NewDefBaHoehenkurvenRow() As DefBaHoehenkurvenRow
            Return CType(Me.NewRow,DefBaHoehenkurvenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaHoehenkurvenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaHoehenkurvenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaHoehenkurvenRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenkurvenRowChanged(Me, New DefBaHoehenkurvenRowChangeEvent(CType(e.Row,DefBaHoehenkurvenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaHoehenkurvenRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenkurvenRowChanging(Me, New DefBaHoehenkurvenRowChangeEvent(CType(e.Row,DefBaHoehenkurvenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaHoehenkurvenRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenkurvenRowDeleted(Me, New DefBaHoehenkurvenRowChangeEvent(CType(e.Row,DefBaHoehenkurvenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaHoehenkurvenRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaHoehenkurvenRowDeleting(Me, New DefBaHoehenkurvenRowChangeEvent(CType(e.Row,DefBaHoehenkurvenRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaHoehenkurvenRow(ByVal row As DefBaHoehenkurvenRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaHoehenkurvenRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaHoehenkurven As DefBaHoehenkurvenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaHoehenkurven = CType(Me.Table,DefBaHoehenkurvenDataTable)
        End Sub

        Public Property IDBaHK() As Short
            Get
                Return CType(Me(Me.tableDefBaHoehenkurven.IDBaHKColumn),Short)
            End Get
            Set
                Me(Me.tableDefBaHoehenkurven.IDBaHKColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaHoehenkurven.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaHoehenkurven.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaHoehenkurvenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaHoehenkurvenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaHoehenkurvenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaHoehenkurvenRow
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
