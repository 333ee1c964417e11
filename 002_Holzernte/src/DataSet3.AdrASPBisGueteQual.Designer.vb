Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorAdrASPDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDADR As Global.System.Data.DataColumn

        Private columnIDASP As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "VorAdrASP"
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

        Friend ReadOnly Property IDADRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDADR
            End Get
        End Property

        Friend ReadOnly Property IDASPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDASP
            End Get
        End Property

        Friend ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Friend ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As VorAdrASPRow
            Get
                Return CType(Me.Rows(index),VorAdrASPRow)
            End Get
        End Property

        Public Event VorAdrASPRowChanging As VorAdrASPRowChangeEventHandler

        Public Event VorAdrASPRowChanged As VorAdrASPRowChangeEventHandler

        Public Event VorAdrASPRowDeleting As VorAdrASPRowChangeEventHandler

        Public Event VorAdrASPRowDeleted As VorAdrASPRowChangeEventHandler

        Public Overloads Sub AddVorAdrASPRow(ByVal row As VorAdrASPRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddVorAdrASPRow(ByVal IDADR As Integer, ByVal IDASP As Integer, ByVal Name As String, ByVal Tel As String) As VorAdrASPRow
            Dim rowVorAdrASPRow As VorAdrASPRow = CType(Me.NewRow,VorAdrASPRow)
            rowVorAdrASPRow.ItemArray = New Object() {IDADR, IDASP, Name, Tel}
            Me.Rows.Add(rowVorAdrASPRow)
            Return rowVorAdrASPRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VorAdrASPDataTable = CType(MyBase.Clone,VorAdrASPDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VorAdrASPDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDADR = MyBase.Columns("IDADR")
            Me.columnIDASP = MyBase.Columns("IDASP")
            Me.columnName = MyBase.Columns("Name")
            Me.columnTel = MyBase.Columns("Tel")
        End Sub

        Private Sub InitClass()
            Me.columnIDADR = New Global.System.Data.DataColumn("IDADR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDADR)
            Me.columnIDASP = New Global.System.Data.DataColumn("IDASP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDASP)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDADR, Me.columnIDASP}, true))
            Me.columnIDADR.AllowDBNull = false
            Me.columnIDASP.AllowDBNull = false
        End Sub

        Public Function NewVorAdrASPRow() As VorAdrASPRow
            Return CType(Me.NewRow,VorAdrASPRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VorAdrASPRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VorAdrASPRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VorAdrASPRowChangedEvent) Is Nothing) Then
                RaiseEvent VorAdrASPRowChanged(Me, New VorAdrASPRowChangeEvent(CType(e.Row,VorAdrASPRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VorAdrASPRowChangingEvent) Is Nothing) Then
                RaiseEvent VorAdrASPRowChanging(Me, New VorAdrASPRowChangeEvent(CType(e.Row,VorAdrASPRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VorAdrASPRowDeletedEvent) Is Nothing) Then
                RaiseEvent VorAdrASPRowDeleted(Me, New VorAdrASPRowChangeEvent(CType(e.Row,VorAdrASPRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VorAdrASPRowDeletingEvent) Is Nothing) Then
                RaiseEvent VorAdrASPRowDeleting(Me, New VorAdrASPRowChangeEvent(CType(e.Row,VorAdrASPRow), e.Action))
            End If
        End Sub

        Public Sub RemoveVorAdrASPRow(ByVal row As VorAdrASPRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorAdrASPRow
        Inherits Global.System.Data.DataRow

        Private tableVorAdrASP As VorAdrASPDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVorAdrASP = CType(Me.Table,VorAdrASPDataTable)
        End Sub

        Public Property IDADR() As Integer
            Get
                Return CType(Me(Me.tableVorAdrASP.IDADRColumn),Integer)
            End Get
            Set
                Me(Me.tableVorAdrASP.IDADRColumn) = value
            End Set
        End Property

        Public Property IDASP() As Integer
            Get
                Return CType(Me(Me.tableVorAdrASP.IDASPColumn),Integer)
            End Get
            Set
                Me(Me.tableVorAdrASP.IDASPColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdrASP.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdrASP.NameColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdrASP.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdrASP.TelColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorAdrASPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VorAdrASPRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As VorAdrASPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VorAdrASPRow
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
            Me.columnIDGQual = MyBase.Columns("IDGQual")
            Me.columnIDGuete = MyBase.Columns("IDGuete")
            Me.columnIDHKSSO = MyBase.Columns("IDHKSSO")
            Me.columnBHDmin_cmmR = MyBase.Columns("BHDmin_cmmR")
            Me.columnELDATG = MyBase.Columns("ELDATG")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnGuete = MyBase.Columns("Guete")
            Me.columnStandard = MyBase.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDGQual = New Global.System.Data.DataColumn("IDGQual", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGQual)
            Me.columnIDGuete = New Global.System.Data.DataColumn("IDGuete", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGuete)
            Me.columnIDHKSSO = New Global.System.Data.DataColumn("IDHKSSO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHKSSO)
            Me.columnBHDmin_cmmR = New Global.System.Data.DataColumn("BHDmin_cmmR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBHDmin_cmmR)
            Me.columnELDATG = New Global.System.Data.DataColumn("ELDATG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELDATG)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnGuete = New Global.System.Data.DataColumn("Guete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuete)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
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

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM3GueteQualDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDGQual As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnStandard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DefM3GueteQual"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As DefM3GueteQualRow
            Get
                Return CType(Me.Rows(index),DefM3GueteQualRow)
            End Get
        End Property

        Public Event DefM3GueteQualRowChanging As DefM3GueteQualRowChangeEventHandler

        Public Event DefM3GueteQualRowChanged As DefM3GueteQualRowChangeEventHandler

        Public Event DefM3GueteQualRowDeleting As DefM3GueteQualRowChangeEventHandler

        Public Event DefM3GueteQualRowDeleted As DefM3GueteQualRowChangeEventHandler

        Public Overloads Sub AddDefM3GueteQualRow(ByVal row As DefM3GueteQualRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDefM3GueteQualRow(ByVal IDGQual As Short, ByVal Germ As String, ByVal Standard As Boolean) As DefM3GueteQualRow
            Dim rowDefM3GueteQualRow As DefM3GueteQualRow = CType(Me.NewRow,DefM3GueteQualRow)
            rowDefM3GueteQualRow.ItemArray = New Object() {IDGQual, Germ, Standard}
            Me.Rows.Add(rowDefM3GueteQualRow)
            Return rowDefM3GueteQualRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DefM3GueteQualDataTable = CType(MyBase.Clone,DefM3GueteQualDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DefM3GueteQualDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDGQual = MyBase.Columns("IDGQual")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnStandard = MyBase.Columns("Standard")
        End Sub

        Private Sub InitClass()
            Me.columnIDGQual = New Global.System.Data.DataColumn("IDGQual", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGQual)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDGQual}, true))
            Me.columnIDGQual.AllowDBNull = false
            Me.columnIDGQual.Unique = true
        End Sub

        Public Function NewDefM3GueteQualRow() As DefM3GueteQualRow
            Return CType(Me.NewRow,DefM3GueteQualRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DefM3GueteQualRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DefM3GueteQualRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DefM3GueteQualRowChangedEvent) Is Nothing) Then
                RaiseEvent DefM3GueteQualRowChanged(Me, New DefM3GueteQualRowChangeEvent(CType(e.Row,DefM3GueteQualRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DefM3GueteQualRowChangingEvent) Is Nothing) Then
                RaiseEvent DefM3GueteQualRowChanging(Me, New DefM3GueteQualRowChangeEvent(CType(e.Row,DefM3GueteQualRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DefM3GueteQualRowDeletedEvent) Is Nothing) Then
                RaiseEvent DefM3GueteQualRowDeleted(Me, New DefM3GueteQualRowChangeEvent(CType(e.Row,DefM3GueteQualRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DefM3GueteQualRowDeletingEvent) Is Nothing) Then
                RaiseEvent DefM3GueteQualRowDeleting(Me, New DefM3GueteQualRowChangeEvent(CType(e.Row,DefM3GueteQualRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDefM3GueteQualRow(ByVal row As DefM3GueteQualRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM3GueteQualRow
        Inherits Global.System.Data.DataRow

        Private tableDefM3GueteQual As DefM3GueteQualDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDefM3GueteQual = CType(Me.Table,DefM3GueteQualDataTable)
        End Sub

        Public Property IDGQual() As Short
            Get
                Return CType(Me(Me.tableDefM3GueteQual.IDGQualColumn),Short)
            End Get
            Set
                Me(Me.tableDefM3GueteQual.IDGQualColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDefM3GueteQual.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM3GueteQual.GermColumn) = value
            End Set
        End Property

        Public Property Standard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDefM3GueteQual.StandardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDefM3GueteQual.StandardColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class DefM3GueteQualRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DefM3GueteQualRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DefM3GueteQualRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DefM3GueteQualRow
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
