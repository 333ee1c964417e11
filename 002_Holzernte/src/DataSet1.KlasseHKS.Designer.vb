Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1KlasseHKSDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDHKSKl As Global.System.Data.DataColumn

        Private columnBisDm_cm As Global.System.Data.DataColumn

        Private columnDmmRinde As Global.System.Data.DataColumn

        Private columnELDATSTKL As Global.System.Data.DataColumn

        Private columnHKSKlName As Global.System.Data.DataColumn

        Private columnvonDM_cm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1KlasseHKS"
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

        Friend ReadOnly Property IDHKSKlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDHKSKl
            End Get
        End Property

        Friend ReadOnly Property BisDm_cmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBisDm_cm
            End Get
        End Property

        Friend ReadOnly Property DmmRindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDmmRinde
            End Get
        End Property

        Friend ReadOnly Property ELDATSTKLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELDATSTKL
            End Get
        End Property

        Friend ReadOnly Property HKSKlNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKSKlName
            End Get
        End Property

        Friend ReadOnly Property vonDM_cmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvonDM_cm
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1KlasseHKSRow
            Get
                Return CType(Me.Rows(index),Def1KlasseHKSRow)
            End Get
        End Property

        Public Event Def1KlasseHKSRowChanging As Def1KlasseHKSRowChangeEventHandler

        Public Event Def1KlasseHKSRowChanged As Def1KlasseHKSRowChangeEventHandler

        Public Event Def1KlasseHKSRowDeleting As Def1KlasseHKSRowChangeEventHandler

        Public Event Def1KlasseHKSRowDeleted As Def1KlasseHKSRowChangeEventHandler

        Public Overloads Sub AddDef1KlasseHKSRow(ByVal row As Def1KlasseHKSRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1KlasseHKSRow(ByVal IDHKSKl As Short, ByVal BisDm_cm As Short, ByVal DmmRinde As Boolean, ByVal ELDATSTKL As String, ByVal HKSKlName As String, ByVal vonDM_cm As Short) As Def1KlasseHKSRow
            Dim rowDef1KlasseHKSRow As Def1KlasseHKSRow = CType(Me.NewRow,Def1KlasseHKSRow)
            rowDef1KlasseHKSRow.ItemArray = New Object() {IDHKSKl, BisDm_cm, DmmRinde, ELDATSTKL, HKSKlName, vonDM_cm}
            Me.Rows.Add(rowDef1KlasseHKSRow)
            Return rowDef1KlasseHKSRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1KlasseHKSDataTable = CType(MyBase.Clone,Def1KlasseHKSDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1KlasseHKSDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDHKSKl = Me.Columns("IDHKSKl")
            Me.columnBisDm_cm = Me.Columns("BisDm_cm")
            Me.columnDmmRinde = Me.Columns("DmmRinde")
            Me.columnELDATSTKL = Me.Columns("ELDATSTKL")
            Me.columnHKSKlName = Me.Columns("HKSKlName")
            Me.columnvonDM_cm = Me.Columns("vonDM_cm")
        End Sub

        Private Sub InitClass()
            Me.columnIDHKSKl = New Global.System.Data.DataColumn("IDHKSKl", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDHKSKl)
            Me.columnBisDm_cm = New Global.System.Data.DataColumn("BisDm_cm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBisDm_cm)
            Me.columnDmmRinde = New Global.System.Data.DataColumn("DmmRinde", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDmmRinde)
            Me.columnELDATSTKL = New Global.System.Data.DataColumn("ELDATSTKL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnELDATSTKL)
            Me.columnHKSKlName = New Global.System.Data.DataColumn("HKSKlName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHKSKlName)
            Me.columnvonDM_cm = New Global.System.Data.DataColumn("vonDM_cm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvonDM_cm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDHKSKl}, true))
            Me.columnIDHKSKl.AllowDBNull = false
            Me.columnIDHKSKl.Unique = true
        End Sub

        Public Function NewDef1KlasseHKSRow() As Def1KlasseHKSRow
            Return CType(Me.NewRow,Def1KlasseHKSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1KlasseHKSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1KlasseHKSRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1KlasseHKSRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1KlasseHKSRowChanged(Me, New Def1KlasseHKSRowChangeEvent(CType(e.Row,Def1KlasseHKSRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1KlasseHKSRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1KlasseHKSRowChanging(Me, New Def1KlasseHKSRowChangeEvent(CType(e.Row,Def1KlasseHKSRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1KlasseHKSRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1KlasseHKSRowDeleted(Me, New Def1KlasseHKSRowChangeEvent(CType(e.Row,Def1KlasseHKSRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1KlasseHKSRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1KlasseHKSRowDeleting(Me, New Def1KlasseHKSRowChangeEvent(CType(e.Row,Def1KlasseHKSRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1KlasseHKSRow(ByVal row As Def1KlasseHKSRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1KlasseHKSRow
        Inherits Global.System.Data.DataRow

        Private tableDef1KlasseHKS As Def1KlasseHKSDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1KlasseHKS = CType(Me.Table,Def1KlasseHKSDataTable)
        End Sub

        Public Property IDHKSKl() As Short
            Get
                Return CType(Me(Me.tableDef1KlasseHKS.IDHKSKlColumn),Short)
            End Get
            Set
                Me(Me.tableDef1KlasseHKS.IDHKSKlColumn) = value
            End Set
        End Property

        Public Property BisDm_cm() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1KlasseHKS.BisDm_cmColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1KlasseHKS.BisDm_cmColumn) = value
            End Set
        End Property

        Public Property DmmRinde() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1KlasseHKS.DmmRindeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1KlasseHKS.DmmRindeColumn) = value
            End Set
        End Property

        Public Property ELDATSTKL() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1KlasseHKS.ELDATSTKLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1KlasseHKS.ELDATSTKLColumn) = value
            End Set
        End Property

        Public Property HKSKlName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1KlasseHKS.HKSKlNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1KlasseHKS.HKSKlNameColumn) = value
            End Set
        End Property

        Public Property vonDM_cm() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1KlasseHKS.vonDM_cmColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1KlasseHKS.vonDM_cmColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1KlasseHKSRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1KlasseHKSRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1KlasseHKSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1KlasseHKSRow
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
