Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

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
            Me.columnIDTA = Me.Columns("IDTA")
            Me.columnEnergieholz = Me.Columns("Energieholz")
            Me.columnEntrinden = Me.Columns("Entrinden")
            Me.columnEST = Me.Columns("EST")
            Me.columnFaellenAufarbeiten = Me.Columns("FaellenAufarbeiten")
            Me.columnGerm = Me.Columns("Germ")
            Me.columnIROM = Me.Columns("IROM")
            Me.columnMotormanuell = Me.Columns("Motormanuell")
            Me.columnRuecken = Me.Columns("Ruecken")
        End Sub

        Private Sub InitClass()
            Me.columnIDTA = New Global.System.Data.DataColumn("IDTA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIDTA)
            Me.columnEnergieholz = New Global.System.Data.DataColumn("Energieholz", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEnergieholz)
            Me.columnEntrinden = New Global.System.Data.DataColumn("Entrinden", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEntrinden)
            Me.columnEST = New Global.System.Data.DataColumn("EST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEST)
            Me.columnFaellenAufarbeiten = New Global.System.Data.DataColumn("FaellenAufarbeiten", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFaellenAufarbeiten)
            Me.columnGerm = New Global.System.Data.DataColumn("Germ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGerm)
            Me.columnIROM = New Global.System.Data.DataColumn("IROM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIROM)
            Me.columnMotormanuell = New Global.System.Data.DataColumn("Motormanuell", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMotormanuell)
            Me.columnRuecken = New Global.System.Data.DataColumn("Ruecken", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRuecken)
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

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1UserDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnUDatum As Global.System.Data.DataColumn

        Private columnUGruppe As Global.System.Data.DataColumn

        Private columnUID As Global.System.Data.DataColumn

        Private columnUKennW As Global.System.Data.DataColumn

        Private columnULogin As Global.System.Data.DataColumn

        Private columnUName As Global.System.Data.DataColumn

        Private columnUStatus As Global.System.Data.DataColumn

        Private columnUVerfall As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1User"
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

        Friend ReadOnly Property UDatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDatum
            End Get
        End Property

        Friend ReadOnly Property UGruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUGruppe
            End Get
        End Property

        Friend ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property

        Friend ReadOnly Property UKennWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKennW
            End Get
        End Property

        Friend ReadOnly Property ULoginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnULogin
            End Get
        End Property

        Friend ReadOnly Property UNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUName
            End Get
        End Property

        Friend ReadOnly Property UStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUStatus
            End Get
        End Property

        Friend ReadOnly Property UVerfallColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUVerfall
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1UserRow
            Get
                Return CType(Me.Rows(index),Def1UserRow)
            End Get
        End Property

        Public Event Def1UserRowChanging As Def1UserRowChangeEventHandler

        Public Event Def1UserRowChanged As Def1UserRowChangeEventHandler

        Public Event Def1UserRowDeleting As Def1UserRowChangeEventHandler

        Public Event Def1UserRowDeleted As Def1UserRowChangeEventHandler

        Public Overloads Sub AddDef1UserRow(ByVal row As Def1UserRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDef1UserRow(ByVal UDatum As Date, ByVal UGruppe As String, ByVal UID As String, ByVal UKennW As String, ByVal ULogin As Boolean, ByVal UName As String, ByVal UStatus As String, ByVal UVerfall As Date) As Def1UserRow
            Dim rowDef1UserRow As Def1UserRow = CType(Me.NewRow,Def1UserRow)
            rowDef1UserRow.ItemArray = New Object() {UDatum, UGruppe, UID, UKennW, ULogin, UName, UStatus, UVerfall}
            Me.Rows.Add(rowDef1UserRow)
            Return rowDef1UserRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Def1UserDataTable = CType(MyBase.Clone,Def1UserDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Def1UserDataTable
        End Function

        Friend Sub InitVars()
            Me.columnUDatum = Me.Columns("UDatum")
            Me.columnUGruppe = Me.Columns("UGruppe")
            Me.columnUID = Me.Columns("UID")
            Me.columnUKennW = Me.Columns("UKennW")
            Me.columnULogin = Me.Columns("ULogin")
            Me.columnUName = Me.Columns("UName")
            Me.columnUStatus = Me.Columns("UStatus")
            Me.columnUVerfall = Me.Columns("UVerfall")
        End Sub

        Private Sub InitClass()
            Me.columnUDatum = New Global.System.Data.DataColumn("UDatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUDatum)
            Me.columnUGruppe = New Global.System.Data.DataColumn("UGruppe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUGruppe)
            Me.columnUID = New Global.System.Data.DataColumn("UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUID)
            Me.columnUKennW = New Global.System.Data.DataColumn("UKennW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUKennW)
            Me.columnULogin = New Global.System.Data.DataColumn("ULogin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnULogin)
            Me.columnUName = New Global.System.Data.DataColumn("UName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUName)
            Me.columnUStatus = New Global.System.Data.DataColumn("UStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUStatus)
            Me.columnUVerfall = New Global.System.Data.DataColumn("UVerfall", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUVerfall)
        End Sub

        Public Function NewDef1UserRow() As Def1UserRow
            Return CType(Me.NewRow,Def1UserRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Def1UserRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Def1UserRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Def1UserRowChangedEvent) Is Nothing) Then
                RaiseEvent Def1UserRowChanged(Me, New Def1UserRowChangeEvent(CType(e.Row,Def1UserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Def1UserRowChangingEvent) Is Nothing) Then
                RaiseEvent Def1UserRowChanging(Me, New Def1UserRowChangeEvent(CType(e.Row,Def1UserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Def1UserRowDeletedEvent) Is Nothing) Then
                RaiseEvent Def1UserRowDeleted(Me, New Def1UserRowChangeEvent(CType(e.Row,Def1UserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Def1UserRowDeletingEvent) Is Nothing) Then
                RaiseEvent Def1UserRowDeleting(Me, New Def1UserRowChangeEvent(CType(e.Row,Def1UserRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDef1UserRow(ByVal row As Def1UserRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1UserRow
        Inherits Global.System.Data.DataRow

        Private tableDef1User As Def1UserDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDef1User = CType(Me.Table,Def1UserDataTable)
        End Sub

        Public Property UDatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UDatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UDatumColumn) = value
            End Set
        End Property

        Public Property UGruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UGruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UGruppeColumn) = value
            End Set
        End Property

        Public Property UID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UIDColumn) = value
            End Set
        End Property

        Public Property UKennW() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UKennWColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UKennWColumn) = value
            End Set
        End Property

        Public Property ULogin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.ULoginColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.ULoginColumn) = value
            End Set
        End Property

        Public Property UName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UNameColumn) = value
            End Set
        End Property

        Public Property UStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UStatusColumn) = value
            End Set
        End Property

        Public Property UVerfall() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDef1User.UVerfallColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableDef1User.UVerfallColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1UserRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1UserRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1UserRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1UserRow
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
