Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    Partial Public Class Def1AdrartDataTable
        Inherits Global.System.Data.DataTable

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
            Me.columnIDAdrart = MyBase.Columns("IDAdrart")
            Me.columnAdressart = MyBase.Columns("Adressart")
        End Sub

        Private Sub InitClass()
            Me.columnIDAdrart = New Global.System.Data.DataColumn("IDAdrart", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAdrart)
            Me.columnAdressart = New Global.System.Data.DataColumn("Adressart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdressart)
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

    Partial Public Class VorFlurstueckDataTable
        Inherits Global.System.Data.DataTable

        Private columnIDADR As Global.System.Data.DataColumn

        Private columnIDFlurst As Global.System.Data.DataColumn

        Private columnALKWEFLK As Global.System.Data.DataColumn

        Private columnWOKZ As Global.System.Data.DataColumn

        Private columnIDStaat As Global.System.Data.DataColumn

        Private columnKreis As Global.System.Data.DataColumn

        Private columnRevier As Global.System.Data.DataColumn

        Private columnDistrikt As Global.System.Data.DataColumn

        Private columnAbteilung As Global.System.Data.DataColumn

        Private columnUnterabt As Global.System.Data.DataColumn

        Private columnBestand As Global.System.Data.DataColumn

        Private columnAltersindex As Global.System.Data.DataColumn

        Private columnKoOrdlinks As Global.System.Data.DataColumn

        Private columnKoOrdrechts As Global.System.Data.DataColumn

        Private columnKarteNr As Global.System.Data.DataColumn

        Private columnFotoNr As Global.System.Data.DataColumn

        Private columnTop25 As Global.System.Data.DataColumn

        Private columnZustFBH As Global.System.Data.DataColumn

        Private columnZustFBG As Global.System.Data.DataColumn

        Private columnBearbeiter As Global.System.Data.DataColumn

        Private columnAufdat As Global.System.Data.DataColumn

        Private columnFlaeche As Global.System.Data.DataColumn

        Private columnFlaecheWald As Global.System.Data.DataColumn

        Private columnIDSchutz As Global.System.Data.DataColumn

        Private columnIDWaldf As Global.System.Data.DataColumn

        Private columnIDBefahr As Global.System.Data.DataColumn

        Private columnBefempf As Global.System.Data.DataColumn

        Private columnNNHoehe As Global.System.Data.DataColumn

        Private columnHangneigung As Global.System.Data.DataColumn

        Private columnRGAbstand As Global.System.Data.DataColumn

        Private columnRueckeentf As Global.System.Data.DataColumn

        Private columnWegestruktur As Global.System.Data.DataColumn

        Private columnAbschlagpz As Global.System.Data.DataColumn

        Private columnVorratha As Global.System.Data.DataColumn

        Private columnSchaedenpz As Global.System.Data.DataColumn

        Private columnIDMisch As Global.System.Data.DataColumn

        Private columnIDBestart As Global.System.Data.DataColumn

        Private columnIDBestauf As Global.System.Data.DataColumn

        Private columnIDSchluss As Global.System.Data.DataColumn

        Private columnBetrstatus As Global.System.Data.DataColumn

        Private columnBetrdauer As Global.System.Data.DataColumn

        Private columnMobilID As Global.System.Data.DataColumn

        Private columnKluppe As Global.System.Data.DataColumn

        Private columnIDASP As Global.System.Data.DataColumn

        Private columnDLpz As Global.System.Data.DataColumn

        Private columnBemerkung As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "VorFlurstueck"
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

        Friend ReadOnly Property ALKWEFLKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALKWEFLK
            End Get
        End Property

        Friend ReadOnly Property WOKZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOKZ
            End Get
        End Property

        Friend ReadOnly Property IDStaatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDStaat
            End Get
        End Property

        Friend ReadOnly Property KreisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKreis
            End Get
        End Property

        Friend ReadOnly Property RevierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevier
            End Get
        End Property

        Friend ReadOnly Property DistriktColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrikt
            End Get
        End Property

        Friend ReadOnly Property AbteilungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbteilung
            End Get
        End Property

        Friend ReadOnly Property UnterabtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnterabt
            End Get
        End Property

        Friend ReadOnly Property BestandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBestand
            End Get
        End Property

        Friend ReadOnly Property AltersindexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltersindex
            End Get
        End Property

        Friend ReadOnly Property KoOrdlinksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoOrdlinks
            End Get
        End Property

        Friend ReadOnly Property KoOrdrechtsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoOrdrechts
            End Get
        End Property

        Friend ReadOnly Property KarteNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKarteNr
            End Get
        End Property

        Friend ReadOnly Property FotoNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFotoNr
            End Get
        End Property

        Friend ReadOnly Property Top25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTop25
            End Get
        End Property

        Friend ReadOnly Property ZustFBHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZustFBH
            End Get
        End Property

        Friend ReadOnly Property ZustFBGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZustFBG
            End Get
        End Property

        Friend ReadOnly Property BearbeiterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBearbeiter
            End Get
        End Property

        Friend ReadOnly Property AufdatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAufdat
            End Get
        End Property

        Friend ReadOnly Property FlaecheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlaeche
            End Get
        End Property

        Friend ReadOnly Property FlaecheWaldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlaecheWald
            End Get
        End Property

        Friend ReadOnly Property IDSchutzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSchutz
            End Get
        End Property

        Friend ReadOnly Property IDWaldfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDWaldf
            End Get
        End Property

        Friend ReadOnly Property IDBefahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBefahr
            End Get
        End Property

        Friend ReadOnly Property BefempfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefempf
            End Get
        End Property

        Friend ReadOnly Property NNHoeheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNNHoehe
            End Get
        End Property

        Friend ReadOnly Property HangneigungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHangneigung
            End Get
        End Property

        Friend ReadOnly Property RGAbstandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRGAbstand
            End Get
        End Property

        Friend ReadOnly Property RueckeentfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRueckeentf
            End Get
        End Property

        Friend ReadOnly Property WegestrukturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWegestruktur
            End Get
        End Property

        Friend ReadOnly Property AbschlagpzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbschlagpz
            End Get
        End Property

        Friend ReadOnly Property VorrathaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVorratha
            End Get
        End Property

        Friend ReadOnly Property SchaedenpzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchaedenpz
            End Get
        End Property

        Friend ReadOnly Property IDMischColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMisch
            End Get
        End Property

        Friend ReadOnly Property IDBestartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBestart
            End Get
        End Property

        Friend ReadOnly Property IDBestaufColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBestauf
            End Get
        End Property

        Friend ReadOnly Property IDSchlussColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSchluss
            End Get
        End Property

        Friend ReadOnly Property BetrstatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBetrstatus
            End Get
        End Property

        Friend ReadOnly Property BetrdauerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBetrdauer
            End Get
        End Property

        Friend ReadOnly Property MobilIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobilID
            End Get
        End Property

        Friend ReadOnly Property KluppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKluppe
            End Get
        End Property

        Friend ReadOnly Property IDASPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDASP
            End Get
        End Property

        Friend ReadOnly Property DLpzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDLpz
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As VorFlurstueckRow
            Get
                Return CType(Me.Rows(index),VorFlurstueckRow)
            End Get
        End Property

        Public Event VorFlurstueckRowChanging As VorFlurstueckRowChangeEventHandler

        Public Event VorFlurstueckRowChanged As VorFlurstueckRowChangeEventHandler

        Public Event VorFlurstueckRowDeleting As VorFlurstueckRowChangeEventHandler

        Public Event VorFlurstueckRowDeleted As VorFlurstueckRowChangeEventHandler

        Public Overloads Sub AddVorFlurstueckRow(ByVal row As VorFlurstueckRow)
            Me.Rows.Add(row)
        End Sub
    End Class

    Partial Public Class VorAdressenDataTable
        Inherits Global.System.Data.DataTable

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

        Friend ReadOnly Property SortierungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortierung
            End Get
        End Property

        Friend ReadOnly Property WBNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWBName
            End Get
        End Property

        Friend ReadOnly Property WBVornameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWBVorname
            End Get
        End Property

        Friend ReadOnly Property StaatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStaat
            End Get
        End Property

        Friend ReadOnly Property OrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrt
            End Get
        End Property

        Friend ReadOnly Property StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStrasse
            End Get
        End Property

        Friend ReadOnly Property AnredeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnrede
            End Get
        End Property

        Friend ReadOnly Property ANWENDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnANWENDER
            End Get
        End Property

        Friend ReadOnly Property BKtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKto
            End Get
        End Property

        Friend ReadOnly Property BLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLZ
            End Get
        End Property

        Friend ReadOnly Property BNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBName
            End Get
        End Property

        Friend ReadOnly Property BrancheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranche
            End Get
        End Property

        Friend ReadOnly Property CMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCMA
            End Get
        End Property

        Friend ReadOnly Property DIMAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIMAP
            End Get
        End Property

        Friend ReadOnly Property DLAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDLAE
            End Get
        End Property

        Friend ReadOnly Property DLpzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDLpz
            End Get
        End Property

        Friend ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        Friend ReadOnly Property FSCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFSC
            End Get
        End Property

        Friend ReadOnly Property FSCNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFSCNr
            End Get
        End Property

        Friend ReadOnly Property IDAdrartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAdrart
            End Get
        End Property

        Friend ReadOnly Property IDKommColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDKomm
            End Get
        End Property

        Friend ReadOnly Property IMPFADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPFAD
            End Get
        End Property

        Friend ReadOnly Property INAKTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINAKT
            End Get
        End Property

        Friend ReadOnly Property KommAnzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKommAnz
            End Get
        End Property

        Friend ReadOnly Property KommDatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKommDat
            End Get
        End Property

        Friend ReadOnly Property MailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMail
            End Get
        End Property

        Friend ReadOnly Property MobilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobil
            End Get
        End Property

        Friend ReadOnly Property MwStColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMwSt
            End Get
        End Property

        Friend ReadOnly Property PAUSCHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAUSCH
            End Get
        End Property

        Friend ReadOnly Property PEFCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPEFC
            End Get
        End Property

        Friend ReadOnly Property PEFCNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPEFCNr
            End Get
        End Property

        Friend ReadOnly Property PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLZ
            End Get
        End Property

        Friend ReadOnly Property RechnNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRechnNr
            End Get
        End Property

        Friend ReadOnly Property SHPFADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHPFAD
            End Get
        End Property

        Friend ReadOnly Property STIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTID
            End Get
        End Property

        Friend ReadOnly Property TeilortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeilort
            End Get
        End Property

        Friend ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Friend ReadOnly Property USTIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSTID
            End Get
        End Property

        Friend ReadOnly Property WAERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWAER
            End Get
        End Property

        Friend ReadOnly Property WWWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWWW
            End Get
        End Property

        Friend ReadOnly Property ZahlBDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZahlBD
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As VorAdressenRow
            Get
                Return CType(Me.Rows(index),VorAdressenRow)
            End Get
        End Property

        Public Overloads Sub AddVorAdressenRow(ByVal row As VorAdressenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddVorAdressenRow(ByVal IDADR As Integer, ByVal Sortierung As String, ByVal WBName As String, ByVal WBVorname As String, ByVal Staat As String, ByVal Ort As String, ByVal Strasse As String, ByVal Anrede As String, ByVal ANWENDER As String, ByVal BKto As String, ByVal BLZ As String, ByVal BName As String, ByVal Branche As String, ByVal CMA As Boolean, ByVal DIMAP As Boolean, ByVal DLAE As Date, ByVal DLpz As Short, ByVal Fax As String, ByVal FSC As Boolean, ByVal FSCNr As String, ByVal IDAdrart As Short, ByVal IDKomm As Short, ByVal IMPFAD As String, ByVal INAKT As Boolean, ByVal KommAnz As Single, ByVal KommDat As Date, ByVal Mail As String, ByVal Mobil As String, ByVal MwSt As Short, ByVal PAUSCH As Boolean, ByVal PEFC As Boolean, ByVal PEFCNr As String, ByVal PLZ As String, ByVal RechnNr As Integer, ByVal SHPFAD As String, ByVal STID As String, ByVal Teilort As String, ByVal Tel As String, ByVal USTID As String, ByVal WAER As String, ByVal WWW As String, ByVal ZahlBD As Short) As VorAdressenRow
            Dim rowVorAdressenRow As VorAdressenRow = CType(Me.NewRow,VorAdressenRow)
            rowVorAdressenRow.ItemArray = New Object() {IDADR, Sortierung, WBName, WBVorname, Staat, Ort, Strasse, Anrede, ANWENDER, BKto, BLZ, BName, Branche, CMA, DIMAP, DLAE, DLpz, Fax, FSC, FSCNr, IDAdrart, IDKomm, IMPFAD, INAKT, KommAnz, KommDat, Mail, Mobil, MwSt, PAUSCH, PEFC, PEFCNr, PLZ, RechnNr, SHPFAD, STID, Teilort, Tel, USTID, WAER, WWW, ZahlBD}
            Me.Rows.Add(rowVorAdressenRow)
            Return rowVorAdressenRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VorAdressenDataTable = CType(MyBase.Clone,VorAdressenDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VorAdressenDataTable
        End Function

        Friend Sub InitVars()
            Me.columnIDADR = MyBase.Columns("IDADR")
            Me.columnSortierung = MyBase.Columns("Sortierung")
            Me.columnWBName = MyBase.Columns("WBName")
            Me.columnWBVorname = MyBase.Columns("WBVorname")
            Me.columnStaat = MyBase.Columns("Staat")
            Me.columnOrt = MyBase.Columns("Ort")
            Me.columnStrasse = MyBase.Columns("Strasse")
            Me.columnAnrede = MyBase.Columns("Anrede")
            Me.columnANWENDER = MyBase.Columns("ANWENDER")
            Me.columnBKto = MyBase.Columns("BKto")
            Me.columnBLZ = MyBase.Columns("BLZ")
            Me.columnBName = MyBase.Columns("BName")
            Me.columnBranche = MyBase.Columns("Branche")
            Me.columnCMA = MyBase.Columns("CMA")
            Me.columnDIMAP = MyBase.Columns("DIMAP")
            Me.columnDLAE = MyBase.Columns("DLAE")
            Me.columnDLpz = MyBase.Columns("DLpz")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnFSC = MyBase.Columns("FSC")
            Me.columnFSCNr = MyBase.Columns("FSCNr")
            Me.columnIDAdrart = MyBase.Columns("IDAdrart")
            Me.columnIDKomm = MyBase.Columns("IDKomm")
            Me.columnIMPFAD = MyBase.Columns("IMPFAD")
            Me.columnINAKT = MyBase.Columns("INAKT")
            Me.columnKommAnz = MyBase.Columns("KommAnz")
            Me.columnKommDat = MyBase.Columns("KommDat")
            Me.columnMail = MyBase.Columns("Mail")
            Me.columnMobil = MyBase.Columns("Mobil")
            Me.columnMwSt = MyBase.Columns("MwSt")
            Me.columnPAUSCH = MyBase.Columns("PAUSCH")
            Me.columnPEFC = MyBase.Columns("PEFC")
            Me.columnPEFCNr = MyBase.Columns("PEFCNr")
            Me.columnPLZ = MyBase.Columns("PLZ")
            Me.columnRechnNr = MyBase.Columns("RechnNr")
            Me.columnSHPFAD = MyBase.Columns("SHPFAD")
            Me.columnSTID = MyBase.Columns("STID")
            Me.columnTeilort = MyBase.Columns("Teilort")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnUSTID = MyBase.Columns("USTID")
            Me.columnWAER = MyBase.Columns("WAER")
            Me.columnWWW = MyBase.Columns("WWW")
            Me.columnZahlBD = MyBase.Columns("ZahlBD")
        End Sub

        Private Sub InitClass()
            Me.columnIDADR = New Global.System.Data.DataColumn("IDADR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDADR)
            Me.columnSortierung = New Global.System.Data.DataColumn("Sortierung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortierung)
            Me.columnWBName = New Global.System.Data.DataColumn("WBName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBName)
            Me.columnWBVorname = New Global.System.Data.DataColumn("WBVorname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBVorname)
            Me.columnStaat = New Global.System.Data.DataColumn("Staat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStaat)
            Me.columnOrt = New Global.System.Data.DataColumn("Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrt)
            Me.columnStrasse = New Global.System.Data.DataColumn("Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStrasse)
            Me.columnAnrede = New Global.System.Data.DataColumn("Anrede", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnrede)
            Me.columnANWENDER = New Global.System.Data.DataColumn("ANWENDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANWENDER)
            Me.columnBKto = New Global.System.Data.DataColumn("BKto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKto)
            Me.columnBLZ = New Global.System.Data.DataColumn("BLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLZ)
            Me.columnBName = New Global.System.Data.DataColumn("BName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBName)
            Me.columnBranche = New Global.System.Data.DataColumn("Branche", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranche)
            Me.columnCMA = New Global.System.Data.DataColumn("CMA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCMA)
            Me.columnDIMAP = New Global.System.Data.DataColumn("DIMAP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIMAP)
            Me.columnDLAE = New Global.System.Data.DataColumn("DLAE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDLAE)
            Me.columnDLpz = New Global.System.Data.DataColumn("DLpz", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDLpz)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnFSC = New Global.System.Data.DataColumn("FSC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFSC)
            Me.columnFSCNr = New Global.System.Data.DataColumn("FSCNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFSCNr)
            Me.columnIDAdrart = New Global.System.Data.DataColumn("IDAdrart", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAdrart)
            Me.columnIDKomm = New Global.System.Data.DataColumn("IDKomm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDKomm)
            Me.columnIMPFAD = New Global.System.Data.DataColumn("IMPFAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMPFAD)
            Me.columnINAKT = New Global.System.Data.DataColumn("INAKT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINAKT)
            Me.columnKommAnz = New Global.System.Data.DataColumn("KommAnz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKommAnz)
            Me.columnKommDat = New Global.System.Data.DataColumn("KommDat", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKommDat)
            Me.columnMail = New Global.System.Data.DataColumn("Mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMail)
            Me.columnMobil = New Global.System.Data.DataColumn("Mobil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobil)
            Me.columnMwSt = New Global.System.Data.DataColumn("MwSt", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMwSt)
            Me.columnPAUSCH = New Global.System.Data.DataColumn("PAUSCH", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAUSCH)
            Me.columnPEFC = New Global.System.Data.DataColumn("PEFC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPEFC)
            Me.columnPEFCNr = New Global.System.Data.DataColumn("PEFCNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPEFCNr)
            Me.columnPLZ = New Global.System.Data.DataColumn("PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLZ)
            Me.columnRechnNr = New Global.System.Data.DataColumn("RechnNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRechnNr)
            Me.columnSHPFAD = New Global.System.Data.DataColumn("SHPFAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHPFAD)
            Me.columnSTID = New Global.System.Data.DataColumn("STID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTID)
            Me.columnTeilort = New Global.System.Data.DataColumn("Teilort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTeilort)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnUSTID = New Global.System.Data.DataColumn("USTID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSTID)
            Me.columnWAER = New Global.System.Data.DataColumn("WAER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAER)
            Me.columnWWW = New Global.System.Data.DataColumn("WWW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWWW)
            Me.columnZahlBD = New Global.System.Data.DataColumn("ZahlBD", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZahlBD)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDADR}, true))
            Me.columnIDADR.AllowDBNull = false
            Me.columnIDADR.Unique = true
        End Sub

        Public Function NewVorAdressenRow() As VorAdressenRow
            Return CType(Me.NewRow,VorAdressenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VorAdressenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VorAdressenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VorAdressenRowChangedEvent) Is Nothing) Then
                RaiseEvent VorAdressenRowChanged(Me, New VorAdressenRowChangeEvent(CType(e.Row,VorAdressenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VorAdressenRowChangingEvent) Is Nothing) Then
                RaiseEvent VorAdressenRowChanging(Me, New VorAdressenRowChangeEvent(CType(e.Row,VorAdressenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VorAdressenRowDeletedEvent) Is Nothing) Then
                RaiseEvent VorAdressenRowDeleted(Me, New VorAdressenRowChangeEvent(CType(e.Row,VorAdressenRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VorAdressenRowDeletingEvent) Is Nothing) Then
                RaiseEvent VorAdressenRowDeleting(Me, New VorAdressenRowChangeEvent(CType(e.Row,VorAdressenRow), e.Action))
            End If
        End Sub

        Public Sub RemoveVorAdressenRow(ByVal row As VorAdressenRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    Partial Public Class VorAdressenRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVorAdressen = CType(Me.Table,VorAdressenDataTable)
        End Sub

        Public Property IDADR() As Integer
            Get
                Return CType(Me(Me.tableVorAdressen.IDADRColumn),Integer)
            End Get
            Set
                Me(Me.tableVorAdressen.IDADRColumn) = value
            End Set
        End Property

        Public Property Sortierung() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.SortierungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.SortierungColumn) = value
            End Set
        End Property

        Public Property WBName() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.WBNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.WBNameColumn) = value
            End Set
        End Property

        Public Property WBVorname() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.WBVornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.WBVornameColumn) = value
            End Set
        End Property

        Public Property Staat() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.StaatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.StaatColumn) = value
            End Set
        End Property

        Public Property Ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.OrtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.OrtColumn) = value
            End Set
        End Property

        Public Property Strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.StrasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.StrasseColumn) = value
            End Set
        End Property

        Public Property Anrede() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.AnredeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.AnredeColumn) = value
            End Set
        End Property

        Public Property ANWENDER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.ANWENDERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.ANWENDERColumn) = value
            End Set
        End Property

        Public Property BKto() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.BKtoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.BKtoColumn) = value
            End Set
        End Property

        Public Property BLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.BLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.BLZColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class VorAdressenRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Property Row() As VorAdressenRow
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

    Partial Public Class Vor4SortimenteDataTable
        Inherits Global.System.Data.DataTable

        Private columnID As Global.System.Data.DataColumn

        Private columnBaumart As Global.System.Data.DataColumn

        Private columnSortiment As Global.System.Data.DataColumn

        Private columnDatum As Global.System.Data.DataColumn

        Private columnWZSortKZ As Global.System.Data.DataColumn

        Private columnWZKombiSatzID As Global.System.Data.DataColumn

        Private columnWZUsed As Global.System.Data.DataColumn

        Private columnHKSSorte As Global.System.Data.DataColumn

        Private columnGutevon As Global.System.Data.DataColumn

        Private columnGutebis As Global.System.Data.DataColumn

        Private columnGutenext As Global.System.Data.DataColumn

        Private columnKlammerstamm As Global.System.Data.DataColumn

        Private columnBaumfallende As Global.System.Data.DataColumn

        Private columnKranBaum As Global.System.Data.DataColumn

        Private columnKranWipfel As Global.System.Data.DataColumn

        Private columnLaengeMin_m As Global.System.Data.DataColumn

        Private columnLaengeMax_m As Global.System.Data.DataColumn

        Private columnLaengeZugabeWert As Global.System.Data.DataColumn

        Private columnLaengeZugabeEinheit As Global.System.Data.DataColumn

        Private columnLaengeZugabeMin_cm As Global.System.Data.DataColumn

        Private columnLaengeRund_m As Global.System.Data.DataColumn

        Private columnEinheitMengeID As Global.System.Data.DataColumn

        Private columnBHDMin_cmmR As Global.System.Data.DataColumn

        Private columnBHDMax_cmmR As Global.System.Data.DataColumn

        Private columnDmMin_cmoR As Global.System.Data.DataColumn

        Private columnDmMax_cmoR As Global.System.Data.DataColumn

        Private columnDzMin_cmoR As Global.System.Data.DataColumn

        Private columnDzMax_cmoR As Global.System.Data.DataColumn

        Private columnEntrindet As Global.System.Data.DataColumn

        Private columnMittenring As Global.System.Data.DataColumn

        Private columnVermessen As Global.System.Data.DataColumn

        Private columnAbgelaengt As Global.System.Data.DataColumn

        Private columnGesetzt As Global.System.Data.DataColumn

        Private columnAbgelegt As Global.System.Data.DataColumn

        Private columnBemerkung As Global.System.Data.DataColumn

        Private columnINAKT As Global.System.Data.DataColumn

        Private columnHerkunftID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Vor4Sortimente"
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

        Friend ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Friend ReadOnly Property BaumartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaumart
            End Get
        End Property

        Friend ReadOnly Property SortimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortiment
            End Get
        End Property

        Friend ReadOnly Property DatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatum
            End Get
        End Property

        Friend ReadOnly Property WZSortKZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWZSortKZ
            End Get
        End Property

        Friend ReadOnly Property WZKombiSatzIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWZKombiSatzID
            End Get
        End Property

        Friend ReadOnly Property WZUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWZUsed
            End Get
        End Property

        Friend ReadOnly Property HKSSorteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKSSorte
            End Get
        End Property

        Friend ReadOnly Property GutevonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGutevon
            End Get
        End Property

        Friend ReadOnly Property GutebisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGutebis
            End Get
        End Property

        Friend ReadOnly Property GutenextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGutenext
            End Get
        End Property

        Friend ReadOnly Property KlammerstammColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKlammerstamm
            End Get
        End Property

        Friend ReadOnly Property BaumfallendeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaumfallende
            End Get
        End Property

        Friend ReadOnly Property KranBaumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKranBaum
            End Get
        End Property

        Friend ReadOnly Property KranWipfelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKranWipfel
            End Get
        End Property

        Friend ReadOnly Property LaengeMin_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaengeMin_m
            End Get
        End Property

        Friend ReadOnly Property LaengeMax_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaengeMax_m
            End Get
        End Property

        Friend ReadOnly Property LaengeZugabeWertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaengeZugabeWert
            End Get
        End Property

        Friend ReadOnly Property LaengeZugabeEinheitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaengeZugabeEinheit
            End Get
        End Property

        Friend ReadOnly Property LaengeZugabeMin_cmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaengeZugabeMin_cm
            End Get
        End Property

        Friend ReadOnly Property LaengeRund_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaengeRund_m
            End Get
        End Property

        Friend ReadOnly Property EinheitMengeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEinheitMengeID
            End Get
        End Property

        Friend ReadOnly Property BHDMin_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBHDMin_cmmR
            End Get
        End Property

        Friend ReadOnly Property BHDMax_cmmRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBHDMax_cmmR
            End Get
        End Property

        Friend ReadOnly Property DmMin_cmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDmMin_cmoR
            End Get
        End Property

        Friend ReadOnly Property DmMax_cmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDmMax_cmoR
            End Get
        End Property

        Friend ReadOnly Property DzMin_cmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDzMin_cmoR
            End Get
        End Property

        Friend ReadOnly Property DzMax_cmoRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDzMax_cmoR
            End Get
        End Property

        Friend ReadOnly Property EntrindetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntrindet
            End Get
        End Property

        Friend ReadOnly Property MittenringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMittenring
            End Get
        End Property

        Friend ReadOnly Property VermessenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVermessen
            End Get
        End Property

        Friend ReadOnly Property AbgelaengtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbgelaengt
            End Get
        End Property

        Friend ReadOnly Property GesetztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGesetzt
            End Get
        End Property

        Friend ReadOnly Property AbgelegtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbgelegt
            End Get
        End Property

        Friend ReadOnly Property BemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBemerkung
            End Get
        End Property

        Friend ReadOnly Property INAKTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINAKT
            End Get
        End Property

        Friend ReadOnly Property HerkunftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHerkunftID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Vor4SortimenteRow
            Get
                Return CType(Me.Rows(index),Vor4SortimenteRow)
            End Get
        End Property

        Public Event Vor4SortimenteRowChanging As Vor4SortimenteRowChangeEventHandler

        Public Event Vor4SortimenteRowChanged As Vor4SortimenteRowChangeEventHandler

        Public Event Vor4SortimenteRowDeleting As Vor4SortimenteRowChangeEventHandler

        Public Event Vor4SortimenteRowDeleted As Vor4SortimenteRowChangeEventHandler

        Public Overloads Sub AddVor4SortimenteRow(ByVal row As Vor4SortimenteRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddVor4SortimenteRow(ByVal ID As Integer, ByVal Baumart As Short, ByVal Sortiment As String, ByVal Datum As Date, ByVal WZSortKZ As Single, ByVal WZKombiSatzID As Integer, ByVal WZUsed As Single, ByVal HKSSorte As Short, ByVal Gutevon As Short, ByVal Gutebis As Short, ByVal Gutenext As Short, ByVal Klammerstamm As Boolean, ByVal Baumfallende As Boolean, ByVal KranBaum As Boolean, ByVal KranWipfel As Boolean, ByVal LaengeMin_m As Single, ByVal LaengeMax_m As Single, ByVal LaengeZugabeWert As Short, ByVal LaengeZugabeEinheit As String, ByVal LaengeZugabeMin_cm As Short, ByVal LaengeRund_m As Single, ByVal EinheitMengeID As Short, ByVal BHDMin_cmmR As Short, ByVal BHDMax_cmmR As Short, ByVal DmMin_cmoR As Short, ByVal DmMax_cmoR As Short, ByVal DzMin_cmoR As Short, ByVal DzMax_cmoR As Short, ByVal Entrindet As Boolean, ByVal Mittenring As Boolean, ByVal Vermessen As Boolean, ByVal Abgelaengt As Boolean, ByVal Gesetzt As Boolean, ByVal Abgelegt As Boolean, ByVal Bemerkung As String, ByVal INAKT As Boolean, ByVal HerkunftID As Integer) As Vor4SortimenteRow
            Dim rowVor4SortimenteRow As Vor4SortimenteRow = CType(Me.NewRow,Vor4SortimenteRow)
            rowVor4SortimenteRow.ItemArray = New Object() {ID, Baumart, Sortiment, Datum, WZSortKZ, WZKombiSatzID, WZUsed, HKSSorte, Gutevon, Gutebis, Gutenext, Klammerstamm, Baumfallende, KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, LaengeZugabeWert, LaengeZugabeEinheit, LaengeZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cmmR, BHDMax_cmmR, DmMin_cmoR, DmMax_cmoR, DzMin_cmoR, DzMax_cmoR, Entrindet, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, Bemerkung, INAKT, HerkunftID}
            Me.Rows.Add(rowVor4SortimenteRow)
            Return rowVor4SortimenteRow
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Vor4SortimenteDataTable = CType(MyBase.Clone,Vor4SortimenteDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Vor4SortimenteDataTable
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnBaumart = MyBase.Columns("Baumart")
            Me.columnSortiment = MyBase.Columns("Sortiment")
            Me.columnDatum = MyBase.Columns("Datum")
            Me.columnWZSortKZ = MyBase.Columns("WZSortKZ")
            Me.columnWZKombiSatzID = MyBase.Columns("WZKombiSatzID")
            Me.columnWZUsed = MyBase.Columns("WZUsed")
            Me.columnHKSSorte = MyBase.Columns("HKSSorte")
            Me.columnGutevon = MyBase.Columns("Gutevon")
            Me.columnGutebis = MyBase.Columns("Gutebis")
            Me.columnGutenext = MyBase.Columns("Gutenext")
            Me.columnKlammerstamm = MyBase.Columns("Klammerstamm")
            Me.columnBaumfallende = MyBase.Columns("Baumfallende")
            Me.columnKranBaum = MyBase.Columns("KranBaum")
            Me.columnKranWipfel = MyBase.Columns("KranWipfel")
            Me.columnLaengeMin_m = MyBase.Columns("LaengeMin_m")
            Me.columnLaengeMax_m = MyBase.Columns("LaengeMax_m")
            Me.columnLaengeZugabeWert = MyBase.Columns("LaengeZugabeWert")
            Me.columnLaengeZugabeEinheit = MyBase.Columns("LaengeZugabeEinheit")
            Me.columnLaengeZugabeMin_cm = MyBase.Columns("LaengeZugabeMin_cm")
            Me.columnLaengeRund_m = MyBase.Columns("LaengeRund_m")
            Me.columnEinheitMengeID = MyBase.Columns("EinheitMengeID")
            Me.columnBHDMin_cmmR = MyBase.Columns("BHDMin_cmmR")
            Me.columnBHDMax_cmmR = MyBase.Columns("BHDMax_cmmR")
            Me.columnDmMin_cmoR = MyBase.Columns("DmMin_cmoR")
            Me.columnDmMax_cmoR = MyBase.Columns("DmMax_cmoR")
            Me.columnDzMin_cmoR = MyBase.Columns("DzMin_cmoR")
            Me.columnDzMax_cmoR = MyBase.Columns("DzMax_cmoR")
            Me.columnEntrindet = MyBase.Columns("Entrindet")
            Me.columnMittenring = MyBase.Columns("Mittenring")
            Me.columnVermessen = MyBase.Columns("Vermessen")
            Me.columnAbgelaengt = MyBase.Columns("Abgelaengt")
            Me.columnGesetzt = MyBase.Columns("Gesetzt")
            Me.columnAbgelegt = MyBase.Columns("Abgelegt")
            Me.columnBemerkung = MyBase.Columns("Bemerkung")
            Me.columnINAKT = MyBase.Columns("INAKT")
            Me.columnHerkunftID = MyBase.Columns("HerkunftID")
        End Sub
    End Class

    Partial Public Class Vor4SortimenteRow
        Inherits Global.System.Data.DataRow

        Public Property Bemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.BemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.BemerkungColumn) = value
            End Set
        End Property

        Public Property INAKT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.INAKTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.INAKTColumn) = value
            End Set
        End Property

        Public Property HerkunftID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.HerkunftIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.HerkunftIDColumn) = value
            End Set
        End Property
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Vor4SortimenteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Vor4SortimenteRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Vor4SortimenteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Vor4SortimenteRow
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

    Partial Public Class Vor5KLPreiseDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "Vor5KLPreise"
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

        Friend ReadOnly Property IDPreisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPreis
            End Get
        End Property

        Friend ReadOnly Property HKSKlasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKSKlasse
            End Get
        End Property

        Friend ReadOnly Property PreisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreis
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Vor5KLPreiseRow
            Get
                Return CType(Me.Rows(index),Vor5KLPreiseRow)
            End Get
        End Property

        Public Event Vor5KLPreiseRowChanged As Vor5KLPreiseRowChangeEventHandler
    End Class
End Class
