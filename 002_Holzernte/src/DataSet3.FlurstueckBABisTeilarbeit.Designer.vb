Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorFlurstueckBADataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDADR As Global.System.Data.DataColumn

        Private columnIDBa As Global.System.Data.DataColumn

        Private columnIDFlurst As Global.System.Data.DataColumn

        Private columnBaumartPZ As Global.System.Data.DataColumn

        Private columnBemerkung As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "VorFlurstueckBA"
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

        Friend ReadOnly Property IDBaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBa
            End Get
        End Property

        Friend ReadOnly Property IDFlurstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFlurst
            End Get
        End Property

        Friend ReadOnly Property BaumartPZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaumartPZ
            End Get
        End Property

        Friend ReadOnly Property BemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBemerkung
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As VorFlurstueckBARow
            Get
                Return CType(Me.Rows(index),VorFlurstueckBARow)
            End Get
        End Property

        Public Event VorFlurstueckBARowChanging As VorFlurstueckBARowChangeEventHandler

        Public Event VorFlurstueckBARowChanged As VorFlurstueckBARowChangeEventHandler

        Public Event VorFlurstueckBARowDeleting As VorFlurstueckBARowChangeEventHandler

        Public Event VorFlurstueckBARowDeleted As VorFlurstueckBARowChangeEventHandler

        Public Overloads Sub AddVorFlurstueckBARow(ByVal row As VorFlurstueckBARow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddVorFlurstueckBARow(ByVal IDADR As Integer, ByVal IDBa As Short, ByVal IDFlurst As Integer, ByVal BaumartPZ As Single, ByVal Bemerkung As String) As VorFlurstueckBARow
            Dim rowVorFlurstueckBARow As VorFlurstueckBARow = CType(Me.NewRow,VorFlurstueckBARow)
            rowVorFlurstueckBARow.ItemArray = New Object() {IDADR, IDBa, IDFlurst, BaumartPZ, Bemerkung}
            Me.Rows.Add(rowVorFlurstueckBARow)
            Return rowVorFlurstueckBARow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VorFlurstueckBADataTable = CType(MyBase.Clone,VorFlurstueckBADataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VorFlurstueckBADataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDADR = MyBase.Columns("IDADR")
            Me.columnIDBa = MyBase.Columns("IDBa")
            Me.columnIDFlurst = MyBase.Columns("IDFlurst")
            Me.columnBaumartPZ = MyBase.Columns("BaumartPZ")
            Me.columnBemerkung = MyBase.Columns("Bemerkung")
        End Sub

        Private Sub InitClass()
            Me.columnIDADR = New Global.System.Data.DataColumn("IDADR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDADR)
            Me.columnIDBa = New Global.System.Data.DataColumn("IDBa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBa)
            Me.columnIDFlurst = New Global.System.Data.DataColumn("IDFlurst", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFlurst)
            Me.columnBaumartPZ = New Global.System.Data.DataColumn("BaumartPZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaumartPZ)
            Me.columnBemerkung = New Global.System.Data.DataColumn("Bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBemerkung)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDADR, Me.columnIDFlurst, Me.columnIDBa}, true))
            Me.columnIDADR.AllowDBNull = false
            Me.columnIDFlurst.AllowDBNull = false
            Me.columnIDBa.AllowDBNull = false
        End Sub

        Public Function NewVorFlurstueckBARow() As VorFlurstueckBARow
            Return CType(Me.NewRow,VorFlurstueckBARow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VorFlurstueckBARow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VorFlurstueckBARow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VorFlurstueckBARowChangedEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckBARowChanged(Me, New VorFlurstueckBARowChangeEvent(CType(e.Row,VorFlurstueckBARow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VorFlurstueckBARowChangingEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckBARowChanging(Me, New VorFlurstueckBARowChangeEvent(CType(e.Row,VorFlurstueckBARow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VorFlurstueckBARowDeletedEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckBARowDeleted(Me, New VorFlurstueckBARowChangeEvent(CType(e.Row,VorFlurstueckBARow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VorFlurstueckBARowDeletingEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckBARowDeleting(Me, New VorFlurstueckBARowChangeEvent(CType(e.Row,VorFlurstueckBARow), e.Action))
            End If
        End Sub

        Public Sub RemoveVorFlurstueckBARow(ByVal row As VorFlurstueckBARow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorFlurstueckBARow
        Inherits Global.System.Data.DataRow

        Private tableVorFlurstueckBA As VorFlurstueckBADataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVorFlurstueckBA = CType(Me.Table,VorFlurstueckBADataTable)
        End Sub

        Public Property IDADR() As Integer
            Get
                Return CType(Me(Me.tableVorFlurstueckBA.IDADRColumn),Integer)
            End Get
            Set
                Me(Me.tableVorFlurstueckBA.IDADRColumn) = value
            End Set
        End Property

        Public Property IDBa() As Short
            Get
                Return CType(Me(Me.tableVorFlurstueckBA.IDBaColumn),Short)
            End Get
            Set
                Me(Me.tableVorFlurstueckBA.IDBaColumn) = value
            End Set
        End Property

        Public Property IDFlurst() As Integer
            Get
                Return CType(Me(Me.tableVorFlurstueckBA.IDFlurstColumn),Integer)
            End Get
            Set
                Me(Me.tableVorFlurstueckBA.IDFlurstColumn) = value
            End Set
        End Property

        Public Property BaumartPZ() As Single
            Get
                Try 
                    Return CType(Me(Me.tableVorFlurstueckBA.BaumartPZColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorFlurstueckBA.BaumartPZColumn) = value
            End Set
        End Property

        Public Property Bemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorFlurstueckBA.BemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorFlurstueckBA.BemerkungColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorFlurstueckBARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VorFlurstueckBARow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As VorFlurstueckBARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VorFlurstueckBARow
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
    Partial Public Class VorFlurstueckTADataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDADR As Global.System.Data.DataColumn

        Private columnIDFlurst As Global.System.Data.DataColumn

        Private columnIDTA As Global.System.Data.DataColumn

        Private columnAufwand As Global.System.Data.DataColumn

        Private columnBemerkung As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "VorFlurstueckTA"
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

        Friend ReadOnly Property IDFlurstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFlurst
            End Get
        End Property

        Friend ReadOnly Property IDTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTA
            End Get
        End Property

        Friend ReadOnly Property AufwandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAufwand
            End Get
        End Property

        Friend ReadOnly Property BemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBemerkung
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As VorFlurstueckTARow
            Get
                Return CType(Me.Rows(index),VorFlurstueckTARow)
            End Get
        End Property

        Public Event VorFlurstueckTARowChanging As VorFlurstueckTARowChangeEventHandler

        Public Event VorFlurstueckTARowChanged As VorFlurstueckTARowChangeEventHandler

        Public Event VorFlurstueckTARowDeleting As VorFlurstueckTARowChangeEventHandler

        Public Event VorFlurstueckTARowDeleted As VorFlurstueckTARowChangeEventHandler

        Public Overloads Sub AddVorFlurstueckTARow(ByVal row As VorFlurstueckTARow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddVorFlurstueckTARow(ByVal IDADR As Integer, ByVal IDFlurst As Integer, ByVal IDTA As Short, ByVal Aufwand As Single, ByVal Bemerkung As String) As VorFlurstueckTARow
            Dim rowVorFlurstueckTARow As VorFlurstueckTARow = CType(Me.NewRow,VorFlurstueckTARow)
            rowVorFlurstueckTARow.ItemArray = New Object() {IDADR, IDFlurst, IDTA, Aufwand, Bemerkung}
            Me.Rows.Add(rowVorFlurstueckTARow)
            Return rowVorFlurstueckTARow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VorFlurstueckTADataTable = CType(MyBase.Clone,VorFlurstueckTADataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VorFlurstueckTADataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDADR = MyBase.Columns("IDADR")
            Me.columnIDFlurst = MyBase.Columns("IDFlurst")
            Me.columnIDTA = MyBase.Columns("IDTA")
            Me.columnAufwand = MyBase.Columns("Aufwand")
            Me.columnBemerkung = MyBase.Columns("Bemerkung")
        End Sub

        Private Sub InitClass()
            Me.columnIDADR = New Global.System.Data.DataColumn("IDADR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDADR)
            Me.columnIDFlurst = New Global.System.Data.DataColumn("IDFlurst", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFlurst)
            Me.columnIDTA = New Global.System.Data.DataColumn("IDTA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTA)
            Me.columnAufwand = New Global.System.Data.DataColumn("Aufwand", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAufwand)
            Me.columnBemerkung = New Global.System.Data.DataColumn("Bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBemerkung)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDADR, Me.columnIDFlurst, Me.columnIDTA}, true))
            Me.columnIDADR.AllowDBNull = false
            Me.columnIDFlurst.AllowDBNull = false
            Me.columnIDTA.AllowDBNull = false
        End Sub

        Public Function NewVorFlurstueckTARow() As VorFlurstueckTARow
            Return CType(Me.NewRow,VorFlurstueckTARow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VorFlurstueckTARow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VorFlurstueckTARow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VorFlurstueckTARowChangedEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckTARowChanged(Me, New VorFlurstueckTARowChangeEvent(CType(e.Row,VorFlurstueckTARow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VorFlurstueckTARowChangingEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckTARowChanging(Me, New VorFlurstueckTARowChangeEvent(CType(e.Row,VorFlurstueckTARow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VorFlurstueckTARowDeletedEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckTARowDeleted(Me, New VorFlurstueckTARowChangeEvent(CType(e.Row,VorFlurstueckTARow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VorFlurstueckTARowDeletingEvent) Is Nothing) Then
                RaiseEvent VorFlurstueckTARowDeleting(Me, New VorFlurstueckTARowChangeEvent(CType(e.Row,VorFlurstueckTARow), e.Action))
            End If
        End Sub

        Public Sub RemoveVorFlurstueckTARow(ByVal row As VorFlurstueckTARow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorFlurstueckTARow
        Inherits Global.System.Data.DataRow

        Private tableVorFlurstueckTA As VorFlurstueckTADataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVorFlurstueckTA = CType(Me.Table,VorFlurstueckTADataTable)
        End Sub

        Public Property IDADR() As Integer
            Get
                Return CType(Me(Me.tableVorFlurstueckTA.IDADRColumn),Integer)
            End Get
            Set
                Me(Me.tableVorFlurstueckTA.IDADRColumn) = value
            End Set
        End Property

        Public Property IDFlurst() As Integer
            Get
                Return CType(Me(Me.tableVorFlurstueckTA.IDFlurstColumn),Integer)
            End Get
            Set
                Me(Me.tableVorFlurstueckTA.IDFlurstColumn) = value
            End Set
        End Property

        Public Property IDTA() As Short
            Get
                Return CType(Me(Me.tableVorFlurstueckTA.IDTAColumn),Short)
            End Get
            Set
                Me(Me.tableVorFlurstueckTA.IDTAColumn) = value
            End Set
        End Property

        Public Property Aufwand() As Single
            Get
                Try 
                    Return CType(Me(Me.tableVorFlurstueckTA.AufwandColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorFlurstueckTA.AufwandColumn) = value
            End Set
        End Property

        Public Property Bemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorFlurstueckTA.BemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorFlurstueckTA.BemerkungColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorFlurstueckTARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VorFlurstueckTARow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As VorFlurstueckTARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VorFlurstueckTARow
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
    Partial Public Class Def1TeilarbeitDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDTA As Global.System.Data.DataColumn

        Private columnEnergieholz As Global.System.Data.DataColumn

        Private columnEntrinden As Global.System.Data.DataColumn

        Private columnEST As Global.System.Data.DataColumn

        Private columnFaellenAufarbeiten As Global.System.Data.DataColumn

        Private columnGerm As Global.System.Data.DataColumn

        Private columnIROM As Global.System.Data.DataColumn

        Private columnMotormanuell As Global.System.Data.DataColumn

        Private columnRuecken As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1Teilarbeit"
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

        Friend ReadOnly Property IDTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTA
            End Get
        End Property

        Friend ReadOnly Property EnergieholzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnergieholz
            End Get
        End Property

        Friend ReadOnly Property EntrindenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntrinden
            End Get
        End Property

        Friend ReadOnly Property ESTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEST
            End Get
        End Property

        Friend ReadOnly Property FaellenAufarbeitenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaellenAufarbeiten
            End Get
        End Property

        Friend ReadOnly Property GermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerm
            End Get
        End Property

        Friend ReadOnly Property IROMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIROM
            End Get
        End Property

        Friend ReadOnly Property MotormanuellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMotormanuell
            End Get
        End Property

        Friend ReadOnly Property RueckenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRuecken
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1TeilarbeitRow
            Get
                Return CType(Me.Rows(index),Def1TeilarbeitRow)
            End Get
        End Property

        Public Event Def1TeilarbeitRowChanging As Def1TeilarbeitRowChangeEventHandler

        Public Event Def1TeilarbeitRowChanged As Def1TeilarbeitRowChangeEventHandler

        Public Event Def1TeilarbeitRowDeleting As Def1TeilarbeitRowChangeEventHandler

        Public Event Def1TeilarbeitRowDeleted As Def1TeilarbeitRowChangeEventHandler

        Public Overloads Sub AddDef1TeilarbeitRow(ByVal row As Def1TeilarbeitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1TeilarbeitRow(ByVal IDTA As Short, ByVal Energieholz As Boolean, ByVal Entrinden As Boolean, ByVal EST As Boolean, ByVal FaellenAufarbeiten As Boolean, ByVal Germ As String, ByVal IROM As Boolean, ByVal Motormanuell As Single, ByVal Ruecken As Boolean) As Def1TeilarbeitRow
            Dim rowDef1TeilarbeitRow As Def1TeilarbeitRow = CType(Me.NewRow,Def1TeilarbeitRow)
            rowDef1TeilarbeitRow.ItemArray = New Object() {IDTA, Energieholz, Entrinden, EST, FaellenAufarbeiten, Germ, IROM, Motormanuell, Ruecken}
            Me.Rows.Add(rowDef1TeilarbeitRow)
            Return rowDef1TeilarbeitRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1TeilarbeitDataTable = CType(MyBase.Clone,Def1TeilarbeitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1TeilarbeitDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDTA = MyBase.Columns("IDTA")
            Me.columnEnergieholz = MyBase.Columns("Energieholz")
            Me.columnEntrinden = MyBase.Columns("Entrinden")
            Me.columnEST = MyBase.Columns("EST")
            Me.columnFaellenAufarbeiten = MyBase.Columns("FaellenAufarbeiten")
            Me.columnGerm = MyBase.Columns("Germ")
            Me.columnIROM = MyBase.Columns("IROM")
            Me.columnMotormanuell = MyBase.Columns("Motormanuell")
            Me.columnRuecken = MyBase.Columns("Ruecken")
        End Sub

        Private Sub InitClass()
            Me.columnIDTA = New Global.System.Data.DataColumn("IDTA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTA)
            Me.columnEnergieholz = New Global.System.Data.DataColumn("Energieholz", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnergieholz)
            Me.columnEntrinden = New Global.System.Data.DataColumn("Entrinden", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntrinden)
            Me.columnEST = New Global.System.Data.DataColumn("EST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEST)
            Me.columnFaellenAufarbeiten = New Global.System.Data.DataColumn("FaellenAufarbeiten", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaellenAufarbeiten)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerm)
            Me.columnIROM = New Global.System.Data.DataColumn("IROM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIROM)
            Me.columnMotormanuell = New Global.System.Data.DataColumn("Motormanuell", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMotormanuell)
            Me.columnRuecken = New Global.System.Data.DataColumn("Ruecken", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRuecken)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDTA}, true))
            Me.columnIDTA.AllowDBNull = false
            Me.columnIDTA.Unique = true
        End Sub

        Public Function NewDef1TeilarbeitRow() As Def1TeilarbeitRow
            Return CType(Me.NewRow,Def1TeilarbeitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1TeilarbeitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1TeilarbeitRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1TeilarbeitRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1TeilarbeitRowChanged(Me, New Def1TeilarbeitRowChangeEvent(CType(e.Row,Def1TeilarbeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1TeilarbeitRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1TeilarbeitRowChanging(Me, New Def1TeilarbeitRowChangeEvent(CType(e.Row,Def1TeilarbeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1TeilarbeitRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1TeilarbeitRowDeleted(Me, New Def1TeilarbeitRowChangeEvent(CType(e.Row,Def1TeilarbeitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1TeilarbeitRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1TeilarbeitRowDeleting(Me, New Def1TeilarbeitRowChangeEvent(CType(e.Row,Def1TeilarbeitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1TeilarbeitRow(ByVal row As Def1TeilarbeitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1TeilarbeitRow
        Inherits Global.System.Data.DataRow

        Private tableDef1Teilarbeit As Def1TeilarbeitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1Teilarbeit = CType(Me.Table,Def1TeilarbeitDataTable)
        End Sub

        Public Property IDTA() As Short
            Get
                Return CType(Me(Me.tableDef1Teilarbeit.IDTAColumn),Short)
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.IDTAColumn) = value
            End Set
        End Property

        Public Property Energieholz() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.EnergieholzColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.EnergieholzColumn) = value
            End Set
        End Property

        Public Property Entrinden() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.EntrindenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.EntrindenColumn) = value
            End Set
        End Property

        Public Property EST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.ESTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.ESTColumn) = value
            End Set
        End Property

        Public Property FaellenAufarbeiten() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.FaellenAufarbeitenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.FaellenAufarbeitenColumn) = value
            End Set
        End Property

        Public Property Germ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.GermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.GermColumn) = value
            End Set
        End Property

        Public Property IROM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.IROMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.IROMColumn) = value
            End Set
        End Property

        Public Property Motormanuell() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.MotormanuellColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.MotormanuellColumn) = value
            End Set
        End Property

        Public Property Ruecken() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1Teilarbeit.RueckenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1Teilarbeit.RueckenColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1TeilarbeitRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1TeilarbeitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1TeilarbeitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1TeilarbeitRow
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
