Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1StaatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDStaat As Global.System.Data.DataColumn

        Private columnDerbholzZopf_cmmR As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnStaatNr As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Staat"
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

        Friend ReadOnly Property IDStaatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDStaat
            End Get
        End Property

        Friend ReadOnly Property DerbholzZopf_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDerbholzZopf_cmmR
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property StaatNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStaatNr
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1StaatRow
            Get
                Return CType(Me.Rows(index),Def1StaatRow)
            End Get
        End Property

        Public Event Def1StaatRowChanging As Def1StaatRowChangeEventHandler

        Public Event Def1StaatRowChanged As Def1StaatRowChangeEventHandler

        Public Event Def1StaatRowDeleting As Def1StaatRowChangeEventHandler

        Public Event Def1StaatRowDeleted As Def1StaatRowChangeEventHandler

        Public Overloads Sub AddDef1StaatRow(ByVal row As Def1StaatRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1StaatRow(ByVal IDStaat As String, ByVal DerbholzZopf_cmmR As Short, ByVal Germ As String, ByVal StaatNr As Short, ByVal Standard As Boolean) As Def1StaatRow
            Dim rowDef1StaatRow As Def1StaatRow = CType(Me.NewRow,Def1StaatRow)
            rowDef1StaatRow.ItemArray = New Object() {IDStaat, DerbholzZopf_cmmR, Germ, StaatNr, Standard}
            Me.Rows.Add(rowDef1StaatRow)
            Return rowDef1StaatRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1StaatDataTable = CType(MyBase.Clone,Def1StaatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1StaatDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDStaat = MyBase.Columns("IDStaat")
            Me.columnDerbholzZopf_cmmR = MyBase.Columns("DerbholzZopf_cmmR")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnStaatNr = MyBase.Columns("StaatNr")
            Me.columnStandard = MyBase.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDStaat = New Global.System.Data.DataColumn("IDStaat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDStaat)
            Me.columnDerbholzZopf_cmmR = New Global.System.Data.DataColumn("DerbholzZopf_cmmR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDerbholzZopf_cmmR)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnStaatNr = New Global.System.Data.DataColumn("StaatNr", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStaatNr)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDStaat}, true))
            Me.columnIDStaat.AllowDBNull = false
            Me.columnIDStaat.Unique = true
        End Sub

        Public Function NewDef1StaatRow() As Def1StaatRow
            Return CType(Me.NewRow,Def1StaatRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1StaatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1StaatRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1StaatRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowChanged(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1StaatRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowChanging(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1StaatRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowDeleted(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1StaatRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1StaatRowDeleting(Me, New Def1StaatRowChangeEvent(CType(e.Row,Def1StaatRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1StaatRow(ByVal row As Def1StaatRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1StaatRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Staat As Def1StaatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Staat = CType(Me.Table,Def1StaatDataTable)
        End Sub

        Public Property IDStaat() As String
            Get
                Return CType(Me(Me.tableDef1Staat.IDStaatColumn),String)
            End Get
            Set
                Me(Me.tableDef1Staat.IDStaatColumn) = value
            End Set
        End Property

        Public Property DerbholzZopf_cmmR() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.DerbholzZopf_cmmRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.DerbholzZopf_cmmRColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.GermColumn) = value
            End Set
        End Property

        Public Property StaatNr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.StaatNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.StaatNrColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Staat.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Staat.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1StaatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1StaatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1StaatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1StaatRow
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
    Partial Public Class Def1KommStatDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDKomm As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1KommStat"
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

        Friend ReadOnly Property IDKommColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDKomm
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1KommStatRow
            Get
                Return CType(Me.Rows(index),Def1KommStatRow)
            End Get
        End Property

        Public Event Def1KommStatRowChanging As Def1KommStatRowChangeEventHandler

        Public Event Def1KommStatRowChanged As Def1KommStatRowChangeEventHandler

        Public Event Def1KommStatRowDeleting As Def1KommStatRowChangeEventHandler

        Public Event Def1KommStatRowDeleted As Def1KommStatRowChangeEventHandler

        Public Overloads Sub AddDef1KommStatRow(ByVal row As Def1KommStatRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1KommStatRow(ByVal IDKomm As Short, ByVal Germ As String) As Def1KommStatRow
            Dim rowDef1KommStatRow As Def1KommStatRow = CType(Me.NewRow,Def1KommStatRow)
            rowDef1KommStatRow.ItemArray = New Object() {IDKomm, Germ}
            Me.Rows.Add(rowDef1KommStatRow)
            Return rowDef1KommStatRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1KommStatDataTable = CType(MyBase.Clone,Def1KommStatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1KommStatDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDKomm = MyBase.Columns("IDKomm")
            Me.columnGerm = MyBase.Columns("Germ")
        End Sub

        Private Sub InitClass()
            Me.columnIDKomm = New Global.System.Data.DataColumn("IDKomm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDKomm)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDKomm}, true))
            Me.columnIDKomm.AllowDBNull = false
            Me.columnIDKomm.Unique = true
        End Sub

        Public Function NewDef1KommStatRow() As Def1KommStatRow
            Return CType(Me.NewRow,Def1KommStatRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1KommStatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1KommStatRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1KommStatRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1KommStatRowChanged(Me, New Def1KommStatRowChangeEvent(CType(e.Row,Def1KommStatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1KommStatRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1KommStatRowChanging(Me, New Def1KommStatRowChangeEvent(CType(e.Row,Def1KommStatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1KommStatRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1KommStatRowDeleted(Me, New Def1KommStatRowChangeEvent(CType(e.Row,Def1KommStatRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1KommStatRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1KommStatRowDeleting(Me, New Def1KommStatRowChangeEvent(CType(e.Row,Def1KommStatRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1KommStatRow(ByVal row As Def1KommStatRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1KommStatRow
        Inherits Global.System.Data.DataRow

        Private tableDef1KommStat As Def1KommStatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1KommStat = CType(Me.Table,Def1KommStatDataTable)
        End Sub

        Public Property IDKomm() As Short
            Get
                Return CType(Me(Me.tableDef1KommStat.IDKommColumn),Short)
            End Get
            Set
                Me(Me.tableDef1KommStat.IDKommColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1KommStat.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1KommStat.GermColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1KommStatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1KommStatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1KommStatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1KommStatRow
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
            Me.columnIDMWST = MyBase.Columns("IDMWST")
            Me.columnProzentsatz = MyBase.Columns("Prozentsatz")
            Me.columnStandard = MyBase.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDMWST = New Global.System.Data.DataColumn("IDMWST", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDMWST)
            Me.columnProzentsatz = New Global.System.Data.DataColumn("Prozentsatz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProzentsatz)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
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
End Class
