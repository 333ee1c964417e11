Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Vor3GueteILDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDBa As Global.System.Data.DataColumn

        Private columnIDGQual As Global.System.Data.DataColumn

        Private columnIDGuete As Global.System.Data.DataColumn

        Private columnIDHerkunft As Global.System.Data.DataColumn

        Private columnStammAnt_pz As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Vor3GueteIL"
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

        Friend ReadOnly Property IDBaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBa
            End Get
        End Property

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

        Friend ReadOnly Property IDHerkunftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDHerkunft
            End Get
        End Property

        Friend ReadOnly Property StammAnt_pzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStammAnt_pz
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Vor3GueteILRow
            Get
                Return CType(Me.Rows(index),Vor3GueteILRow)
            End Get
        End Property

        Public Event Vor3GueteILRowChanging As Vor3GueteILRowChangeEventHandler

        Public Event Vor3GueteILRowChanged As Vor3GueteILRowChangeEventHandler

        Public Event Vor3GueteILRowDeleting As Vor3GueteILRowChangeEventHandler

        Public Event Vor3GueteILRowDeleted As Vor3GueteILRowChangeEventHandler

        Public Overloads Sub AddVor3GueteILRow(ByVal row As Vor3GueteILRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddVor3GueteILRow(ByVal IDBa As Short, ByVal IDGQual As Short, ByVal IDGuete As Short, ByVal IDHerkunft As Integer, ByVal StammAnt_pz As Single) As Vor3GueteILRow
            Dim rowVor3GueteILRow As Vor3GueteILRow = CType(Me.NewRow,Vor3GueteILRow)
            rowVor3GueteILRow.ItemArray = New Object() {IDBa, IDGQual, IDGuete, IDHerkunft, StammAnt_pz}
            Me.Rows.Add(rowVor3GueteILRow)
            Return rowVor3GueteILRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Vor3GueteILDataTable = CType(MyBase.Clone,Vor3GueteILDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Vor3GueteILDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnIDGQual = MyBase.Columns("IDGQual")
            Me.columnIDGuete = MyBase.Columns("IDGuete")
            Me.columnIDHerkunft = MyBase.Columns("IDHerkunft")
            Me.columnStammAnt_pz = MyBase.Columns("StammAnt_pz")
        End Sub

        Private Sub InitClass()
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnIDGQual = New Global.System.Data.DataColumn("IDGQual", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGQual)
            Me.columnIDGuete = New Global.System.Data.DataColumn("IDGuete", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGuete)
            Me.columnIDHerkunft = New Global.System.Data.DataColumn("IDHerkunft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHerkunft)
            Me.columnStammAnt_pz = New Global.System.Data.DataColumn("StammAnt_pz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStammAnt_pz)
        End Sub

        Public Function NewVor3GueteILRow() As Vor3GueteILRow
            Return CType(Me.NewRow,Vor3GueteILRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Vor3GueteILRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Vor3GueteILRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Vor3GueteILRowChangedEvent) Is Nothing) Then
                RaiseEvent Vor3GueteILRowChanged(Me, New Vor3GueteILRowChangeEvent(CType(e.Row,Vor3GueteILRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Vor3GueteILRowChangingEvent) Is Nothing) Then
                RaiseEvent Vor3GueteILRowChanging(Me, New Vor3GueteILRowChangeEvent(CType(e.Row,Vor3GueteILRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Vor3GueteILRowDeletedEvent) Is Nothing) Then
                RaiseEvent Vor3GueteILRowDeleted(Me, New Vor3GueteILRowChangeEvent(CType(e.Row,Vor3GueteILRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Vor3GueteILRowDeletingEvent) Is Nothing) Then
                RaiseEvent Vor3GueteILRowDeleting(Me, New Vor3GueteILRowChangeEvent(CType(e.Row,Vor3GueteILRow), e.Action))
            End If
        End Sub

        Public Sub RemoveVor3GueteILRow(ByVal row As Vor3GueteILRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Vor3GueteILRow
        Inherits Global.System.Data.DataRow

        Private tableVor3GueteIL As Vor3GueteILDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVor3GueteIL = CType(Me.Table,Vor3GueteILDataTable)
        End Sub

        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor3GueteIL.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor3GueteIL.IDBaColumn) = value
            End Set
        End Property

        Public Property IDGQual() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor3GueteIL.IDGQualColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor3GueteIL.IDGQualColumn) = value
            End Set
        End Property

        Public Property IDGuete() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor3GueteIL.IDGueteColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor3GueteIL.IDGueteColumn) = value
            End Set
        End Property

        Public Property IDHerkunft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVor3GueteIL.IDHerkunftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor3GueteIL.IDHerkunftColumn) = value
            End Set
        End Property

        Public Property StammAnt_pz() As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor3GueteIL.StammAnt_pzColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor3GueteIL.StammAnt_pzColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Vor3GueteILRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Vor3GueteILRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Vor3GueteILRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Vor3GueteILRow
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
            Me.columnIDHKSSO = MyBase.Columns("IDHKSSO")
            Me.columnDef = MyBase.Columns("Def")
            Me.columnELDATSorte = MyBase.Columns("ELDATSorte")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnStandard = MyBase.Columns("Standard")
            Me.columnZugabeEinheit = MyBase.Columns("ZugabeEinheit")
            Me.columnZugabeMin_cm = MyBase.Columns("ZugabeMin_cm")
            Me.columnZugabeWert = MyBase.Columns("ZugabeWert")
            Me.columnZugBezGrID = MyBase.Columns("ZugBezGrID")
        End Sub

        Private Sub InitClass()
            Me.columnIDHKSSO = New Global.System.Data.DataColumn("IDHKSSO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDHKSSO)
            Me.columnDef = New Global.System.Data.DataColumn("Def", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDef)
            Me.columnELDATSorte = New Global.System.Data.DataColumn("ELDATSorte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELDATSorte)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnStandard = New Global.System.Data.DataColumn("Standard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.columnZugabeEinheit = New Global.System.Data.DataColumn("ZugabeEinheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZugabeEinheit)
            Me.columnZugabeMin_cm = New Global.System.Data.DataColumn("ZugabeMin_cm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZugabeMin_cm)
            Me.columnZugabeWert = New Global.System.Data.DataColumn("ZugabeWert", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZugabeWert)
            Me.columnZugBezGrID = New Global.System.Data.DataColumn("ZugBezGrID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZugBezGrID)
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

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class _TableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Public Sub New()
            MyBase.New
            Me.TableName = "Table"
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

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As _TableRow
            Get
                Return CType(Me.Rows(index),_TableRow)
            End Get
        End Property

        Public Event _TableRowChanging As _TableRowChangeEventHandler

        Public Event _TableRowChanged As _TableRowChangeEventHandler

        Public Event _TableRowDeleting As _TableRowChangeEventHandler

        Public Event _TableRowDeleted As _TableRowChangeEventHandler

        Public Overloads Sub Add_TableRow(ByVal row As _TableRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function Add_TableRow() As _TableRow
            Dim row_TableRow As _TableRow = CType(Me.NewRow,_TableRow)
            row_TableRow.ItemArray = New Object() {}
            Me.Rows.Add(row_TableRow)
            Return row_TableRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _TableDataTable = CType(MyBase.Clone,_TableDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _TableDataTable
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function New_TableRow() As _TableRow
            Return CType(Me.NewRow,_TableRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _TableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_TableRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._TableRowChangedEvent) Is Nothing) Then
                RaiseEvent _TableRowChanged(Me, New _TableRowChangeEvent(CType(e.Row,_TableRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._TableRowChangingEvent) Is Nothing) Then
                RaiseEvent _TableRowChanging(Me, New _TableRowChangeEvent(CType(e.Row,_TableRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._TableRowDeletedEvent) Is Nothing) Then
                RaiseEvent _TableRowDeleted(Me, New _TableRowChangeEvent(CType(e.Row,_TableRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._TableRowDeletingEvent) Is Nothing) Then
                RaiseEvent _TableRowDeleting(Me, New _TableRowChangeEvent(CType(e.Row,_TableRow), e.Action))
            End If
        End Sub

        Public Sub Remove_TableRow(ByVal row As _TableRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class _TableRow
        Inherits Global.System.Data.DataRow

        Private table_Table As _TableDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_Table = CType(Me.Table,_TableDataTable)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class _TableRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As _TableRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As _TableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As _TableRow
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
