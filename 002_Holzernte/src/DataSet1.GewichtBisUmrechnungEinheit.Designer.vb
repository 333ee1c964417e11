Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaGewichtDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaGew As Global.System.Data.DataColumn

        Private columnIDBaGr As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaGewicht"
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

        Friend ReadOnly Property IDBaGewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaGew
            End Get
        End Property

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

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaGewichtRow
            Get
                Return CType(Me.Rows(index),DefBaGewichtRow)
            End Get
        End Property

        Public Event DefBaGewichtRowChanging As DefBaGewichtRowChangeEventHandler

        Public Event DefBaGewichtRowChanged As DefBaGewichtRowChangeEventHandler

        Public Event DefBaGewichtRowDeleting As DefBaGewichtRowChangeEventHandler

        Public Event DefBaGewichtRowDeleted As DefBaGewichtRowChangeEventHandler

        Public Overloads Sub AddDefBaGewichtRow(ByVal row As DefBaGewichtRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaGewichtRow(ByVal IDBaGew As Short, ByVal IDBaGr As Short, ByVal Germ As String) As DefBaGewichtRow
            Dim rowDefBaGewichtRow As DefBaGewichtRow = CType(Me.NewRow,DefBaGewichtRow)
            rowDefBaGewichtRow.ItemArray = New Object() {IDBaGew, IDBaGr, Germ}
            Me.Rows.Add(rowDefBaGewichtRow)
            Return rowDefBaGewichtRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaGewichtDataTable = CType(MyBase.Clone,DefBaGewichtDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaGewichtDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaGew = Me.Columns("IDBaGew")
            Me.columnIDBaGr = Me.Columns("IDBaGr")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaGew = New Global.System.Data.DataColumn("IDBaGew", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaGew)
            Me.columnIDBaGr = New Global.System.Data.DataColumn("IDBaGr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaGr)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
        End Sub

        Public Function NewDefBaGewichtRow() As DefBaGewichtRow
            Return CType(Me.NewRow,DefBaGewichtRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaGewichtRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaGewichtRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaGewichtRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaGewichtRowChanged(Me, New DefBaGewichtRowChangeEvent(CType(e.Row,DefBaGewichtRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaGewichtRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaGewichtRowChanging(Me, New DefBaGewichtRowChangeEvent(CType(e.Row,DefBaGewichtRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaGewichtRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaGewichtRowDeleted(Me, New DefBaGewichtRowChangeEvent(CType(e.Row,DefBaGewichtRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaGewichtRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaGewichtRowDeleting(Me, New DefBaGewichtRowChangeEvent(CType(e.Row,DefBaGewichtRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaGewichtRow(ByVal row As DefBaGewichtRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaGewichtRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaGewicht As DefBaGewichtDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaGewicht = CType(Me.Table,DefBaGewichtDataTable)
        End Sub

        Public Property IDBaGew() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDefBaGewicht.IDBaGewColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaGewicht.IDBaGewColumn) = value
            End Set
        End Property

        Public Property IDBaGr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDefBaGewicht.IDBaGrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaGewicht.IDBaGrColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaGewicht.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaGewicht.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaGewichtRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaGewichtRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaGewichtRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaGewichtRow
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
    Partial Public Class DefM4EinheitMengeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDEHMeng As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefM4EinheitMenge"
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

        Friend ReadOnly Property IDEHMengColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDEHMeng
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefM4EinheitMengeRow
            Get
                Return CType(Me.Rows(index),DefM4EinheitMengeRow)
            End Get
        End Property

        Public Event DefM4EinheitMengeRowChanging As DefM4EinheitMengeRowChangeEventHandler

        Public Event DefM4EinheitMengeRowChanged As DefM4EinheitMengeRowChangeEventHandler

        Public Event DefM4EinheitMengeRowDeleting As DefM4EinheitMengeRowChangeEventHandler

        Public Event DefM4EinheitMengeRowDeleted As DefM4EinheitMengeRowChangeEventHandler

        Public Overloads Sub AddDefM4EinheitMengeRow(ByVal row As DefM4EinheitMengeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefM4EinheitMengeRow(ByVal IDEHMeng As Short, ByVal Germ As String, ByVal Standard As Boolean) As DefM4EinheitMengeRow
            Dim rowDefM4EinheitMengeRow As DefM4EinheitMengeRow = CType(Me.NewRow,DefM4EinheitMengeRow)
            rowDefM4EinheitMengeRow.ItemArray = New Object() {IDEHMeng, Germ, Standard}
            Me.Rows.Add(rowDefM4EinheitMengeRow)
            Return rowDefM4EinheitMengeRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefM4EinheitMengeDataTable = CType(MyBase.Clone,DefM4EinheitMengeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefM4EinheitMengeDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDEHMeng = Me.Columns("IDEHMeng")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnStandard = Me.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDEHMeng = New Global.System.Data.DataColumn("IDEHMeng", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDEHMeng)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDEHMeng}, true))
            Me.columnIDEHMeng.AllowDBNull = false
            Me.columnIDEHMeng.Unique = true
        End Sub

        Public Function NewDefM4EinheitMengeRow() As DefM4EinheitMengeRow
            Return CType(Me.NewRow,DefM4EinheitMengeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefM4EinheitMengeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefM4EinheitMengeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefM4EinheitMengeRowChangedEvent) Is Nothing) Then
                RaiseEvent DefM4EinheitMengeRowChanged(Me, New DefM4EinheitMengeRowChangeEvent(CType(e.Row,DefM4EinheitMengeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefM4EinheitMengeRowChangingEvent) Is Nothing) Then
                RaiseEvent DefM4EinheitMengeRowChanging(Me, New DefM4EinheitMengeRowChangeEvent(CType(e.Row,DefM4EinheitMengeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefM4EinheitMengeRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefM4EinheitMengeRowDeleted(Me, New DefM4EinheitMengeRowChangeEvent(CType(e.Row,DefM4EinheitMengeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefM4EinheitMengeRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefM4EinheitMengeRowDeleting(Me, New DefM4EinheitMengeRowChangeEvent(CType(e.Row,DefM4EinheitMengeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefM4EinheitMengeRow(ByVal row As DefM4EinheitMengeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM4EinheitMengeRow
        Inherits Global.System.Data.DataRow

        Private tableDefM4EinheitMenge As DefM4EinheitMengeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefM4EinheitMenge = CType(Me.Table,DefM4EinheitMengeDataTable)
        End Sub

        Public Property IDEHMeng() As Short
            Get
                Return CType(Me(Me.tableDefM4EinheitMenge.IDEHMengColumn),Short)
            End Get
            Set
                Me(Me.tableDefM4EinheitMenge.IDEHMengColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM4EinheitMenge.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4EinheitMenge.GermColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDefM4EinheitMenge.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4EinheitMenge.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM4EinheitMengeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefM4EinheitMengeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefM4EinheitMengeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefM4EinheitMengeRow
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
    Partial Public Class Def1UmrechnungEinheitDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaGew As Global.System.Data.DataColumn

        Private columnIDBaGr As Global.System.Data.DataColumn

        Private columnIDEHMeng As Global.System.Data.DataColumn

        Private columnIDzuEHMeng As Global.System.Data.DataColumn

        Private columnFaktor As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1UmrechnungEinheit"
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

        Friend ReadOnly Property IDBaGewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaGew
            End Get
        End Property

        Friend ReadOnly Property IDBaGrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaGr
            End Get
        End Property

        Friend ReadOnly Property IDEHMengColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDEHMeng
            End Get
        End Property

        Friend ReadOnly Property IDzuEHMengColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDzuEHMeng
            End Get
        End Property

        Friend ReadOnly Property FaktorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaktor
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1UmrechnungEinheitRow
            Get
                Return CType(Me.Rows(index),Def1UmrechnungEinheitRow)
            End Get
        End Property

        Public Event Def1UmrechnungEinheitRowChanging As Def1UmrechnungEinheitRowChangeEventHandler

        Public Event Def1UmrechnungEinheitRowChanged As Def1UmrechnungEinheitRowChangeEventHandler

        Public Event Def1UmrechnungEinheitRowDeleting As Def1UmrechnungEinheitRowChangeEventHandler

        Public Event Def1UmrechnungEinheitRowDeleted As Def1UmrechnungEinheitRowChangeEventHandler

        Public Overloads Sub AddDef1UmrechnungEinheitRow(ByVal row As Def1UmrechnungEinheitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1UmrechnungEinheitRow(ByVal IDBaGew As Short, ByVal IDBaGr As Short, ByVal IDEHMeng As Short, ByVal IDzuEHMeng As Short, ByVal Faktor As Single, ByVal Germ As String) As Def1UmrechnungEinheitRow
            Dim rowDef1UmrechnungEinheitRow As Def1UmrechnungEinheitRow = CType(Me.NewRow,Def1UmrechnungEinheitRow)
            rowDef1UmrechnungEinheitRow.ItemArray = New Object() {IDBaGew, IDBaGr, IDEHMeng, IDzuEHMeng, Faktor, Germ}
            Me.Rows.Add(rowDef1UmrechnungEinheitRow)
            Return rowDef1UmrechnungEinheitRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1UmrechnungEinheitDataTable = CType(MyBase.Clone,Def1UmrechnungEinheitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1UmrechnungEinheitDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaGew = Me.Columns("IDBaGew")
            Me.columnIDBaGr = Me.Columns("IDBaGr")
            Me.columnIDEHMeng = Me.Columns("IDEHMeng")
            Me.columnIDzuEHMeng = Me.Columns("IDzuEHMeng")
            Me.columnFaktor = Me.Columns("Faktor")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaGew = New Global.System.Data.DataColumn("IDBaGew", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaGew)
            Me.columnIDBaGr = New Global.System.Data.DataColumn("IDBaGr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaGr)
            Me.columnIDEHMeng = New Global.System.Data.DataColumn("IDEHMeng", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDEHMeng)
            Me.columnIDzuEHMeng = New Global.System.Data.DataColumn("IDzuEHMeng", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDzuEHMeng)
            Me.columnFaktor = New Global.System.Data.DataColumn("Faktor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFaktor)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
        End Sub

        Public Function NewDef1UmrechnungEinheitRow() As Def1UmrechnungEinheitRow
            Return CType(Me.NewRow,Def1UmrechnungEinheitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1UmrechnungEinheitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1UmrechnungEinheitRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1UmrechnungEinheitRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1UmrechnungEinheitRowChanged(Me, New Def1UmrechnungEinheitRowChangeEvent(CType(e.Row,Def1UmrechnungEinheitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1UmrechnungEinheitRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1UmrechnungEinheitRowChanging(Me, New Def1UmrechnungEinheitRowChangeEvent(CType(e.Row,Def1UmrechnungEinheitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1UmrechnungEinheitRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1UmrechnungEinheitRowDeleted(Me, New Def1UmrechnungEinheitRowChangeEvent(CType(e.Row,Def1UmrechnungEinheitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1UmrechnungEinheitRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1UmrechnungEinheitRowDeleting(Me, New Def1UmrechnungEinheitRowChangeEvent(CType(e.Row,Def1UmrechnungEinheitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1UmrechnungEinheitRow(ByVal row As Def1UmrechnungEinheitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1UmrechnungEinheitRow
        Inherits Global.System.Data.DataRow

        Private tableDef1UmrechnungEinheit As Def1UmrechnungEinheitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1UmrechnungEinheit = CType(Me.Table,Def1UmrechnungEinheitDataTable)
        End Sub

        Public Property IDBaGew() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1UmrechnungEinheit.IDBaGewColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1UmrechnungEinheit.IDBaGewColumn) = value
            End Set
        End Property

        Public Property IDBaGr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1UmrechnungEinheit.IDBaGrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1UmrechnungEinheit.IDBaGrColumn) = value
            End Set
        End Property

        Public Property IDEHMeng() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1UmrechnungEinheit.IDEHMengColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1UmrechnungEinheit.IDEHMengColumn) = value
            End Set
        End Property

        Public Property IDzuEHMeng() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1UmrechnungEinheit.IDzuEHMengColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1UmrechnungEinheit.IDzuEHMengColumn) = value
            End Set
        End Property

        Public Property Faktor() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDef1UmrechnungEinheit.FaktorColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1UmrechnungEinheit.FaktorColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1UmrechnungEinheit.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1UmrechnungEinheit.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1UmrechnungEinheitRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1UmrechnungEinheitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1UmrechnungEinheitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1UmrechnungEinheitRow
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
