Option Strict Off
Option Explicit On

Partial Public Class DataSet3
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
            Me.columnIDZuAb = MyBase.Columns("IDZuAb")
            Me.columnEHAbschlagID = MyBase.Columns("EHAbschlagID")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnGueteID = MyBase.Columns("GueteID")
        End Sub

        Private Sub InitClass()
            Me.columnIDZuAb = New Global.System.Data.DataColumn("IDZuAb", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDZuAb)
            Me.columnEHAbschlagID = New Global.System.Data.DataColumn("EHAbschlagID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHAbschlagID)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnGueteID = New Global.System.Data.DataColumn("GueteID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGueteID)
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
End Class
