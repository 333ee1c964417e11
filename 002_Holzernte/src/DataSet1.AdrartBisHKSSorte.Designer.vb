Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1AdrartDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDAdrart As Global.System.Data.DataColumn

        Private columnAdressart As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Adrart"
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

        Friend ReadOnly Property IDAdrartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAdrart
            End Get
        End Property

        Friend ReadOnly Property AdressartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdressart
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1AdrartRow
            Get
                Return CType(Me.Rows(index),Def1AdrartRow)
            End Get
        End Property

        Public Event Def1AdrartRowChanging As Def1AdrartRowChangeEventHandler

        Public Event Def1AdrartRowChanged As Def1AdrartRowChangeEventHandler

        Public Event Def1AdrartRowDeleting As Def1AdrartRowChangeEventHandler

        Public Event Def1AdrartRowDeleted As Def1AdrartRowChangeEventHandler

        Public Overloads Sub AddDef1AdrartRow(ByVal row As Def1AdrartRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1AdrartRow(ByVal IDAdrart As Short, ByVal Adressart As String) As Def1AdrartRow
            Dim rowDef1AdrartRow As Def1AdrartRow = CType(Me.NewRow,Def1AdrartRow)
            rowDef1AdrartRow.ItemArray = New Object() {IDAdrart, Adressart}
            Me.Rows.Add(rowDef1AdrartRow)
            Return rowDef1AdrartRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1AdrartDataTable = CType(MyBase.Clone,Def1AdrartDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1AdrartDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDAdrart = Me.Columns("IDAdrart")
            Me.columnAdressart = Me.Columns("Adressart")
        End Sub

        Private Sub InitClass()
            Me.columnIDAdrart = New Global.System.Data.DataColumn("IDAdrart", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDAdrart)
            Me.columnAdressart = New Global.System.Data.DataColumn("Adressart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAdressart)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAdrart}, true))
            Me.columnIDAdrart.AllowDBNull = false
            Me.columnIDAdrart.Unique = true
        End Sub

        Public Function NewDef1AdrartRow() As Def1AdrartRow
            Return CType(Me.NewRow,Def1AdrartRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1AdrartRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1AdrartRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1AdrartRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1AdrartRowChanged(Me, New Def1AdrartRowChangeEvent(CType(e.Row,Def1AdrartRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1AdrartRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1AdrartRowChanging(Me, New Def1AdrartRowChangeEvent(CType(e.Row,Def1AdrartRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1AdrartRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1AdrartRowDeleted(Me, New Def1AdrartRowChangeEvent(CType(e.Row,Def1AdrartRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1AdrartRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1AdrartRowDeleting(Me, New Def1AdrartRowChangeEvent(CType(e.Row,Def1AdrartRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1AdrartRow(ByVal row As Def1AdrartRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1AdrartRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Adrart As Def1AdrartDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Adrart = CType(Me.Table,Def1AdrartDataTable)
        End Sub

        Public Property IDAdrart() As Short
            Get
                Return CType(Me(Me.tableDef1Adrart.IDAdrartColumn),Short)
            End Get
            Set
                Me(Me.tableDef1Adrart.IDAdrartColumn) = value
            End Set
        End Property

        Public Property Adressart() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Adrart.AdressartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Adrart.AdressartColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1AdrartRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1AdrartRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1AdrartRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1AdrartRow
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
    Partial Public Class DefBaMesszahlDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaMZ As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefBaMesszahl"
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

        Friend ReadOnly Property IDBaMZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaMZ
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefBaMesszahlRow
            Get
                Return CType(Me.Rows(index),DefBaMesszahlRow)
            End Get
        End Property

        Public Event DefBaMesszahlRowChanging As DefBaMesszahlRowChangeEventHandler

        Public Event DefBaMesszahlRowChanged As DefBaMesszahlRowChangeEventHandler

        Public Event DefBaMesszahlRowDeleting As DefBaMesszahlRowChangeEventHandler

        Public Event DefBaMesszahlRowDeleted As DefBaMesszahlRowChangeEventHandler

        Public Overloads Sub AddDefBaMesszahlRow(ByVal row As DefBaMesszahlRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefBaMesszahlRow(ByVal IDBaMZ As Integer, ByVal Germ As String) As DefBaMesszahlRow
            Dim rowDefBaMesszahlRow As DefBaMesszahlRow = CType(Me.NewRow,DefBaMesszahlRow)
            rowDefBaMesszahlRow.ItemArray = New Object() {IDBaMZ, Germ}
            Me.Rows.Add(rowDefBaMesszahlRow)
            Return rowDefBaMesszahlRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefBaMesszahlDataTable = CType(MyBase.Clone,DefBaMesszahlDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefBaMesszahlDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaMZ = Me.Columns("IDBaMZ")
            Me.columnGerm = Me.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaMZ = New Global.System.Data.DataColumn("IDBaMZ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaMZ)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDBaMZ}, true))
            Me.columnIDBaMZ.AllowDBNull = false
            Me.columnIDBaMZ.Unique = true
        End Sub

        Public Function NewDefBaMesszahlRow() As DefBaMesszahlRow
            Return CType(Me.NewRow,DefBaMesszahlRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefBaMesszahlRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefBaMesszahlRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefBaMesszahlRowChangedEvent) Is Nothing) Then
                RaiseEvent DefBaMesszahlRowChanged(Me, New DefBaMesszahlRowChangeEvent(CType(e.Row,DefBaMesszahlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefBaMesszahlRowChangingEvent) Is Nothing) Then
                RaiseEvent DefBaMesszahlRowChanging(Me, New DefBaMesszahlRowChangeEvent(CType(e.Row,DefBaMesszahlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefBaMesszahlRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefBaMesszahlRowDeleted(Me, New DefBaMesszahlRowChangeEvent(CType(e.Row,DefBaMesszahlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefBaMesszahlRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefBaMesszahlRowDeleting(Me, New DefBaMesszahlRowChangeEvent(CType(e.Row,DefBaMesszahlRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefBaMesszahlRow(ByVal row As DefBaMesszahlRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaMesszahlRow
        Inherits Global.System.Data.DataRow

        Private tableDefBaMesszahl As DefBaMesszahlDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefBaMesszahl = CType(Me.Table,DefBaMesszahlDataTable)
        End Sub

        Public Property IDBaMZ() As Integer
            Get
                Return CType(Me(Me.tableDefBaMesszahl.IDBaMZColumn),Integer)
            End Get
            Set
                Me(Me.tableDefBaMesszahl.IDBaMZColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefBaMesszahl.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefBaMesszahl.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefBaMesszahlRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefBaMesszahlRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefBaMesszahlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefBaMesszahlRow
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
    Partial Public Class Def1MesszahlDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBaMZ As Global.System.Data.DataColumn

        Private columnHKSKlID As Global.System.Data.DataColumn

        Private columnMesszahl As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Messzahl"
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

        Friend ReadOnly Property IDBaMZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBaMZ
            End Get
        End Property

        Friend ReadOnly Property HKSKlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKSKlID
            End Get
        End Property

        Friend ReadOnly Property MesszahlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesszahl
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1MesszahlRow
            Get
                Return CType(Me.Rows(index),Def1MesszahlRow)
            End Get
        End Property

        Public Event Def1MesszahlRowChanging As Def1MesszahlRowChangeEventHandler

        Public Event Def1MesszahlRowChanged As Def1MesszahlRowChangeEventHandler

        Public Event Def1MesszahlRowDeleting As Def1MesszahlRowChangeEventHandler

        Public Event Def1MesszahlRowDeleted As Def1MesszahlRowChangeEventHandler

        Public Overloads Sub AddDef1MesszahlRow(ByVal row As Def1MesszahlRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1MesszahlRow(ByVal IDBaMZ As Integer, ByVal HKSKlID As Integer, ByVal Messzahl As Short) As Def1MesszahlRow
            Dim rowDef1MesszahlRow As Def1MesszahlRow = CType(Me.NewRow,Def1MesszahlRow)
            rowDef1MesszahlRow.ItemArray = New Object() {IDBaMZ, HKSKlID, Messzahl}
            Me.Rows.Add(rowDef1MesszahlRow)
            Return rowDef1MesszahlRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1MesszahlDataTable = CType(MyBase.Clone,Def1MesszahlDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1MesszahlDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBaMZ = Me.Columns("IDBaMZ")
            Me.columnHKSKlID = Me.Columns("HKSKlID")
            Me.columnMesszahl = Me.Columns("Messzahl")
        End Sub

        Private Sub InitClass()
            Me.columnIDBaMZ = New Global.System.Data.DataColumn("IDBaMZ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDBaMZ)
            Me.columnHKSKlID = New Global.System.Data.DataColumn("HKSKlID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHKSKlID)
            Me.columnMesszahl = New Global.System.Data.DataColumn("Messzahl", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMesszahl)
        End Sub

        Public Function NewDef1MesszahlRow() As Def1MesszahlRow
            Return CType(Me.NewRow,Def1MesszahlRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1MesszahlRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1MesszahlRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1MesszahlRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1MesszahlRowChanged(Me, New Def1MesszahlRowChangeEvent(CType(e.Row,Def1MesszahlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1MesszahlRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1MesszahlRowChanging(Me, New Def1MesszahlRowChangeEvent(CType(e.Row,Def1MesszahlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1MesszahlRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1MesszahlRowDeleted(Me, New Def1MesszahlRowChangeEvent(CType(e.Row,Def1MesszahlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1MesszahlRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1MesszahlRowDeleting(Me, New Def1MesszahlRowChangeEvent(CType(e.Row,Def1MesszahlRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1MesszahlRow(ByVal row As Def1MesszahlRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1MesszahlRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Messzahl As Def1MesszahlDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Messzahl = CType(Me.Table,Def1MesszahlDataTable)
        End Sub

        Public Property IDBaMZ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDef1Messzahl.IDBaMZColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Messzahl.IDBaMZColumn) = value
            End Set
        End Property

        Public Property HKSKlID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDef1Messzahl.HKSKlIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Messzahl.HKSKlIDColumn) = value
            End Set
        End Property

        Public Property Messzahl() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Messzahl.MesszahlColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Messzahl.MesszahlColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1MesszahlRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1MesszahlRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1MesszahlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1MesszahlRow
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
    Partial Public Class DefM4HKSSorteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDHKSSO As Global.System.Data.DataColumn

        Private columnDef As Global.System.Data.DataColumn

        Private columnELDATSorte As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Private columnZugabeEinheit As Global.System.Data.DataColumn

        Private columnZugabeMin_cm As Global.System.Data.DataColumn

        Private columnZugabeWert As Global.System.Data.DataColumn

        Private columnZugBezGrID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefM4HKSSorte"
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

        Friend ReadOnly Property IDHKSSOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDHKSSO
            End Get
        End Property

        Friend ReadOnly Property DefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDef
            End Get
        End Property

        Friend ReadOnly Property ELDATSorteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELDATSorte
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

        Friend ReadOnly Property ZugabeEinheitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZugabeEinheit
            End Get
        End Property

        Friend ReadOnly Property ZugabeMin_cmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZugabeMin_cm
            End Get
        End Property

        Friend ReadOnly Property ZugabeWertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZugabeWert
            End Get
        End Property

        Friend ReadOnly Property ZugBezGrIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZugBezGrID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefM4HKSSorteRow
            Get
                Return CType(Me.Rows(index),DefM4HKSSorteRow)
            End Get
        End Property

        Public Event DefM4HKSSorteRowChanging As DefM4HKSSorteRowChangeEventHandler

        Public Event DefM4HKSSorteRowChanged As DefM4HKSSorteRowChangeEventHandler

        Public Event DefM4HKSSorteRowDeleting As DefM4HKSSorteRowChangeEventHandler

        Public Event DefM4HKSSorteRowDeleted As DefM4HKSSorteRowChangeEventHandler

        Public Overloads Sub AddDefM4HKSSorteRow(ByVal row As DefM4HKSSorteRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefM4HKSSorteRow(ByVal IDHKSSO As Short, ByVal Def As Boolean, ByVal ELDATSorte As String, ByVal Germ As String, ByVal Standard As Boolean, ByVal ZugabeEinheit As String, ByVal ZugabeMin_cm As Single, ByVal ZugabeWert As Single, ByVal ZugBezGrID As Short) As DefM4HKSSorteRow
            Dim rowDefM4HKSSorteRow As DefM4HKSSorteRow = CType(Me.NewRow,DefM4HKSSorteRow)
            rowDefM4HKSSorteRow.ItemArray = New Object() {IDHKSSO, Def, ELDATSorte, Germ, Standard, ZugabeEinheit, ZugabeMin_cm, ZugabeWert, ZugBezGrID}
            Me.Rows.Add(rowDefM4HKSSorteRow)
            Return rowDefM4HKSSorteRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefM4HKSSorteDataTable = CType(MyBase.Clone,DefM4HKSSorteDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefM4HKSSorteDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDHKSSO = Me.Columns("IDHKSSO")
            Me.columnDef = Me.Columns("Def")
            Me.columnELDATSorte = Me.Columns("ELDATSorte")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnStandard = Me.Columns("Standard")
            Me.columnZugabeEinheit = Me.Columns("ZugabeEinheit")
            Me.columnZugabeMin_cm = Me.Columns("ZugabeMin_cm")
            Me.columnZugabeWert = Me.Columns("ZugabeWert")
            Me.columnZugBezGrID = Me.Columns("ZugBezGrID")
        End Sub

        Private Sub InitClass()
            Me.columnIDHKSSO = New Global.System.Data.DataColumn("IDHKSSO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDHKSSO)
            Me.columnDef = New Global.System.Data.DataColumn("Def", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDef)
            Me.columnELDATSorte = New Global.System.Data.DataColumn("ELDATSorte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnELDATSorte)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStandard)
            Me.columnZugabeEinheit = New Global.System.Data.DataColumn("ZugabeEinheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZugabeEinheit)
            Me.columnZugabeMin_cm = New Global.System.Data.DataColumn("ZugabeMin_cm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZugabeMin_cm)
            Me.columnZugabeWert = New Global.System.Data.DataColumn("ZugabeWert", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZugabeWert)
            Me.columnZugBezGrID = New Global.System.Data.DataColumn("ZugBezGrID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZugBezGrID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDHKSSO}, true))
            Me.columnIDHKSSO.AllowDBNull = false
            Me.columnIDHKSSO.Unique = true
        End Sub

        Public Function NewDefM4HKSSorteRow() As DefM4HKSSorteRow
            Return CType(Me.NewRow,DefM4HKSSorteRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefM4HKSSorteRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefM4HKSSorteRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefM4HKSSorteRowChangedEvent) Is Nothing) Then
                RaiseEvent DefM4HKSSorteRowChanged(Me, New DefM4HKSSorteRowChangeEvent(CType(e.Row,DefM4HKSSorteRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefM4HKSSorteRowChangingEvent) Is Nothing) Then
                RaiseEvent DefM4HKSSorteRowChanging(Me, New DefM4HKSSorteRowChangeEvent(CType(e.Row,DefM4HKSSorteRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefM4HKSSorteRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefM4HKSSorteRowDeleted(Me, New DefM4HKSSorteRowChangeEvent(CType(e.Row,DefM4HKSSorteRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefM4HKSSorteRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefM4HKSSorteRowDeleting(Me, New DefM4HKSSorteRowChangeEvent(CType(e.Row,DefM4HKSSorteRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefM4HKSSorteRow(ByVal row As DefM4HKSSorteRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM4HKSSorteRow
        Inherits Global.System.Data.DataRow

        Private tableDefM4HKSSorte As DefM4HKSSorteDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefM4HKSSorte = CType(Me.Table,DefM4HKSSorteDataTable)
        End Sub

        Public Property IDHKSSO() As Short
            Get
                Return CType(Me(Me.tableDefM4HKSSorte.IDHKSSOColumn),Short)
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.IDHKSSOColumn) = value
            End Set
        End Property

        Public Property Def() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.DefColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.DefColumn) = value
            End Set
        End Property

        Public Property ELDATSorte() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.ELDATSorteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.ELDATSorteColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.GermColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.StandardColumn) = value
            End Set
        End Property

        Public Property ZugabeEinheit() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.ZugabeEinheitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.ZugabeEinheitColumn) = value
            End Set
        End Property

        Public Property ZugabeMin_cm() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.ZugabeMin_cmColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.ZugabeMin_cmColumn) = value
            End Set
        End Property

        Public Property ZugabeWert() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.ZugabeWertColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.ZugabeWertColumn) = value
            End Set
        End Property

        Public Property ZugBezGrID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDefM4HKSSorte.ZugBezGrIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM4HKSSorte.ZugBezGrIDColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM4HKSSorteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefM4HKSSorteRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefM4HKSSorteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefM4HKSSorteRow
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
