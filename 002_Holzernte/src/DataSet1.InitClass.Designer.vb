Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Friend Overloads Sub InitVars()
        Me.tableDef1Adrart = CType(Me.Tables("Def1Adrart"),Def1AdrartDataTable)
        If (Not (Me.tableDef1Adrart) Is Nothing) Then
            Me.tableDef1Adrart.InitVars
        End If
        Me.tableDefBaMesszahl = CType(Me.Tables("DefBaMesszahl"),DefBaMesszahlDataTable)
        If (Not (Me.tableDefBaMesszahl) Is Nothing) Then
            Me.tableDefBaMesszahl.InitVars
        End If
        Me.tableDef1Messzahl = CType(Me.Tables("Def1Messzahl"),Def1MesszahlDataTable)
        If (Not (Me.tableDef1Messzahl) Is Nothing) Then
            Me.tableDef1Messzahl.InitVars
        End If
        Me.tableDefM4HKSSorte = CType(Me.Tables("DefM4HKSSorte"),DefM4HKSSorteDataTable)
        If (Not (Me.tableDefM4HKSSorte) Is Nothing) Then
            Me.tableDefM4HKSSorte.InitVars
        End If
        Me.tableDef1Teilarbeit = CType(Me.Tables("Def1Teilarbeit"),Def1TeilarbeitDataTable)
        If (Not (Me.tableDef1Teilarbeit) Is Nothing) Then
            Me.tableDef1Teilarbeit.InitVars
        End If
        Me.tableDef1User = CType(Me.Tables("Def1User"),Def1UserDataTable)
        If (Not (Me.tableDef1User) Is Nothing) Then
            Me.tableDef1User.InitVars
        End If
        Me.tableDefUGRP = CType(Me.Tables("DefUGRP"),DefUGRPDataTable)
        If (Not (Me.tableDefUGRP) Is Nothing) Then
            Me.tableDefUGRP.InitVars
        End If
        Me.tableDef1BaZuordnung = CType(Me.Tables("Def1BaZuordnung"),Def1BaZuordnungDataTable)
        If (Not (Me.tableDef1BaZuordnung) Is Nothing) Then
            Me.tableDef1BaZuordnung.InitVars
        End If
        Me.tableDefBaGruppe = CType(Me.Tables("DefBaGruppe"),DefBaGruppeDataTable)
        If (Not (Me.tableDefBaGruppe) Is Nothing) Then
            Me.tableDefBaGruppe.InitVars
        End If
        Me.tableDefBaBdat = CType(Me.Tables("DefBaBdat"),DefBaBdatDataTable)
        If (Not (Me.tableDefBaBdat) Is Nothing) Then
            Me.tableDefBaBdat.InitVars
        End If
        Me.tableDefBaHoehenkurven = CType(Me.Tables("DefBaHoehenkurven"),DefBaHoehenkurvenDataTable)
        If (Not (Me.tableDefBaHoehenkurven) Is Nothing) Then
            Me.tableDefBaHoehenkurven.InitVars
        End If
        Me.tableDefBaHoehenstufe = CType(Me.Tables("DefBaHoehenstufe"),DefBaHoehenstufeDataTable)
        If (Not (Me.tableDefBaHoehenstufe) Is Nothing) Then
            Me.tableDefBaHoehenstufe.InitVars
        End If
        Me.tableDefBaAufarbeitungszopf = CType(Me.Tables("DefBaAufarbeitungszopf"),DefBaAufarbeitungszopfDataTable)
        If (Not (Me.tableDefBaAufarbeitungszopf) Is Nothing) Then
            Me.tableDefBaAufarbeitungszopf.InitVars
        End If
        Me.tableDefBaRinde = CType(Me.Tables("DefBaRinde"),DefBaRindeDataTable)
        If (Not (Me.tableDefBaRinde) Is Nothing) Then
            Me.tableDefBaRinde.InitVars
        End If
        Me.tableDefBaEST1 = CType(Me.Tables("DefBaEST1"),DefBaEST1DataTable)
        If (Not (Me.tableDefBaEST1) Is Nothing) Then
            Me.tableDefBaEST1.InitVars
        End If
        Me.tableDefBaEST2 = CType(Me.Tables("DefBaEST2"),DefBaEST2DataTable)
        If (Not (Me.tableDefBaEST2) Is Nothing) Then
            Me.tableDefBaEST2.InitVars
        End If
        Me.tableDefBaFormigkeit = CType(Me.Tables("DefBaFormigkeit"),DefBaFormigkeitDataTable)
        If (Not (Me.tableDefBaFormigkeit) Is Nothing) Then
            Me.tableDefBaFormigkeit.InitVars
        End If
        Me.tableDefBaSchaftform = CType(Me.Tables("DefBaSchaftform"),DefBaSchaftformDataTable)
        If (Not (Me.tableDefBaSchaftform) Is Nothing) Then
            Me.tableDefBaSchaftform.InitVars
        End If
        Me.tableDefBaEnergieHolz = CType(Me.Tables("DefBaEnergieHolz"),DefBaEnergieHolzDataTable)
        If (Not (Me.tableDefBaEnergieHolz) Is Nothing) Then
            Me.tableDefBaEnergieHolz.InitVars
        End If
        Me.tableDefBaNVDerbholz = CType(Me.Tables("DefBaNVDerbholz"),DefBaNVDerbholzDataTable)
        If (Not (Me.tableDefBaNVDerbholz) Is Nothing) Then
            Me.tableDefBaNVDerbholz.InitVars
        End If
        Me.tableDefBaBHDKurve = CType(Me.Tables("DefBaBHDKurve"),DefBaBHDKurveDataTable)
        If (Not (Me.tableDefBaBHDKurve) Is Nothing) Then
            Me.tableDefBaBHDKurve.InitVars
        End If
        Me.tableDefBamRDmBHD = CType(Me.Tables("DefBamRDmBHD"),DefBamRDmBHDDataTable)
        If (Not (Me.tableDefBamRDmBHD) Is Nothing) Then
            Me.tableDefBamRDmBHD.InitVars
        End If
        Me.tableDefBaAstdurchmesser = CType(Me.Tables("DefBaAstdurchmesser"),DefBaAstdurchmesserDataTable)
        If (Not (Me.tableDefBaAstdurchmesser) Is Nothing) Then
            Me.tableDefBaAstdurchmesser.InitVars
        End If
        Me.tableDefBaGewicht = CType(Me.Tables("DefBaGewicht"),DefBaGewichtDataTable)
        If (Not (Me.tableDefBaGewicht) Is Nothing) Then
            Me.tableDefBaGewicht.InitVars
        End If
        Me.tableDefM4EinheitMenge = CType(Me.Tables("DefM4EinheitMenge"),DefM4EinheitMengeDataTable)
        If (Not (Me.tableDefM4EinheitMenge) Is Nothing) Then
            Me.tableDefM4EinheitMenge.InitVars
        End If
        Me.tableDef1UmrechnungEinheit = CType(Me.Tables("Def1UmrechnungEinheit"),Def1UmrechnungEinheitDataTable)
        If (Not (Me.tableDef1UmrechnungEinheit) Is Nothing) Then
            Me.tableDef1UmrechnungEinheit.InitVars
        End If
        Me.tableDef1ZuAbschlagEH = CType(Me.Tables("Def1ZuAbschlagEH"),Def1ZuAbschlagEHDataTable)
        If (Not (Me.tableDef1ZuAbschlagEH) Is Nothing) Then
            Me.tableDef1ZuAbschlagEH.InitVars
        End If
        Me.tableDefM5EinheitAbschlag = CType(Me.Tables("DefM5EinheitAbschlag"),DefM5EinheitAbschlagDataTable)
        If (Not (Me.tableDefM5EinheitAbschlag) Is Nothing) Then
            Me.tableDefM5EinheitAbschlag.InitVars
        End If
        Me.tableIniM0Kluppe = CType(Me.Tables("IniM0Kluppe"),IniM0KluppeDataTable)
        If (Not (Me.tableIniM0Kluppe) Is Nothing) Then
            Me.tableIniM0Kluppe.InitVars
        End If
        Me.tableDefM0Kluppen = CType(Me.Tables("DefM0Kluppen"),DefM0KluppenDataTable)
        If (Not (Me.tableDefM0Kluppen) Is Nothing) Then
            Me.tableDefM0Kluppen.InitVars
        End If
        Me.tableIniM0Formigkeit = CType(Me.Tables("IniM0Formigkeit"),IniM0FormigkeitDataTable)
        If (Not (Me.tableIniM0Formigkeit) Is Nothing) Then
            Me.tableIniM0Formigkeit.InitVars
        End If
        Me.tableDef1Staat = CType(Me.Tables("Def1Staat"),Def1StaatDataTable)
        If (Not (Me.tableDef1Staat) Is Nothing) Then
            Me.tableDef1Staat.InitVars
        End If
        Me.tableDef1Betrstat = CType(Me.Tables("Def1Betrstat"),Def1BetrstatDataTable)
        If (Not (Me.tableDef1Betrstat) Is Nothing) Then
            Me.tableDef1Betrstat.InitVars
        End If
        Me.tableDef1MWSTSatz = CType(Me.Tables("Def1MWSTSatz"),Def1MWSTSatzDataTable)
        If (Not (Me.tableDef1MWSTSatz) Is Nothing) Then
            Me.tableDef1MWSTSatz.InitVars
        End If
        Me.tableDef1Zahlbed = CType(Me.Tables("Def1Zahlbed"),Def1ZahlbedDataTable)
        If (Not (Me.tableDef1Zahlbed) Is Nothing) Then
            Me.tableDef1Zahlbed.InitVars
        End If
        Me.tableDef1Gueteklassen = CType(Me.Tables("Def1Gueteklassen"),Def1GueteklassenDataTable)
        If (Not (Me.tableDef1Gueteklassen) Is Nothing) Then
            Me.tableDef1Gueteklassen.InitVars
        End If
        Me.tableDef1KlasseHKS = CType(Me.Tables("Def1KlasseHKS"),Def1KlasseHKSDataTable)
        If (Not (Me.tableDef1KlasseHKS) Is Nothing) Then
            Me.tableDef1KlasseHKS.InitVars
        End If
        Me.tableDef1BaKollektiv = CType(Me.Tables("Def1BaKollektiv"),Def1BaKollektivDataTable)
        If (Not (Me.tableDef1BaKollektiv) Is Nothing) Then
            Me.tableDef1BaKollektiv.InitVars
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet1.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("de-DE")
        Me.CaseSensitive = false
        Me.EnforceConstraints = true
        Me.tableDef1Adrart = New Def1AdrartDataTable()
        Me.Tables.Add(Me.tableDef1Adrart)
        Me.tableDefBaMesszahl = New DefBaMesszahlDataTable()
        Me.Tables.Add(Me.tableDefBaMesszahl)
        Me.tableDef1Messzahl = New Def1MesszahlDataTable()
        Me.Tables.Add(Me.tableDef1Messzahl)
        Me.tableDefM4HKSSorte = New DefM4HKSSorteDataTable()
        Me.Tables.Add(Me.tableDefM4HKSSorte)
        Me.tableDef1Teilarbeit = New Def1TeilarbeitDataTable()
        Me.Tables.Add(Me.tableDef1Teilarbeit)
        Me.tableDef1User = New Def1UserDataTable()
        Me.Tables.Add(Me.tableDef1User)
        Me.tableDefUGRP = New DefUGRPDataTable()
        Me.Tables.Add(Me.tableDefUGRP)
        Me.tableDef1BaZuordnung = New Def1BaZuordnungDataTable()
        Me.Tables.Add(Me.tableDef1BaZuordnung)
        Me.tableDefBaGruppe = New DefBaGruppeDataTable()
        Me.Tables.Add(Me.tableDefBaGruppe)
        Me.tableDefBaBdat = New DefBaBdatDataTable()
        Me.Tables.Add(Me.tableDefBaBdat)
        Me.tableDefBaHoehenkurven = New DefBaHoehenkurvenDataTable()
        Me.Tables.Add(Me.tableDefBaHoehenkurven)
        Me.tableDefBaHoehenstufe = New DefBaHoehenstufeDataTable()
        Me.Tables.Add(Me.tableDefBaHoehenstufe)
        Me.tableDefBaAufarbeitungszopf = New DefBaAufarbeitungszopfDataTable()
        Me.Tables.Add(Me.tableDefBaAufarbeitungszopf)
        Me.tableDefBaRinde = New DefBaRindeDataTable()
        Me.Tables.Add(Me.tableDefBaRinde)
        Me.tableDefBaEST1 = New DefBaEST1DataTable()
        Me.Tables.Add(Me.tableDefBaEST1)
        Me.tableDefBaEST2 = New DefBaEST2DataTable()
        Me.Tables.Add(Me.tableDefBaEST2)
        Me.tableDefBaFormigkeit = New DefBaFormigkeitDataTable()
        Me.Tables.Add(Me.tableDefBaFormigkeit)
        Me.tableDefBaSchaftform = New DefBaSchaftformDataTable()
        Me.Tables.Add(Me.tableDefBaSchaftform)
        Me.tableDefBaEnergieHolz = New DefBaEnergieHolzDataTable()
        Me.Tables.Add(Me.tableDefBaEnergieHolz)
        Me.tableDefBaNVDerbholz = New DefBaNVDerbholzDataTable()
        Me.Tables.Add(Me.tableDefBaNVDerbholz)
        Me.tableDefBaBHDKurve = New DefBaBHDKurveDataTable()
        Me.Tables.Add(Me.tableDefBaBHDKurve)
        Me.tableDefBamRDmBHD = New DefBamRDmBHDDataTable()
        Me.Tables.Add(Me.tableDefBamRDmBHD)
        Me.tableDefBaAstdurchmesser = New DefBaAstdurchmesserDataTable()
        Me.Tables.Add(Me.tableDefBaAstdurchmesser)
        Me.tableDefBaGewicht = New DefBaGewichtDataTable()
        Me.Tables.Add(Me.tableDefBaGewicht)
        Me.tableDefM4EinheitMenge = New DefM4EinheitMengeDataTable()
        Me.Tables.Add(Me.tableDefM4EinheitMenge)
        Me.tableDef1UmrechnungEinheit = New Def1UmrechnungEinheitDataTable()
        Me.Tables.Add(Me.tableDef1UmrechnungEinheit)
        Me.tableDef1ZuAbschlagEH = New Def1ZuAbschlagEHDataTable()
        Me.Tables.Add(Me.tableDef1ZuAbschlagEH)
        Me.tableDefM5EinheitAbschlag = New DefM5EinheitAbschlagDataTable()
        Me.Tables.Add(Me.tableDefM5EinheitAbschlag)
        Me.tableIniM0Kluppe = New IniM0KluppeDataTable()
        Me.Tables.Add(Me.tableIniM0Kluppe)
        Me.tableDefM0Kluppen = New DefM0KluppenDataTable()
        Me.Tables.Add(Me.tableDefM0Kluppen)
        Me.tableIniM0Formigkeit = New IniM0FormigkeitDataTable()
        Me.Tables.Add(Me.tableIniM0Formigkeit)
        Me.tableDef1Staat = New Def1StaatDataTable()
        Me.Tables.Add(Me.tableDef1Staat)
        Me.tableDef1Betrstat = New Def1BetrstatDataTable()
        Me.Tables.Add(Me.tableDef1Betrstat)
        Me.tableDef1MWSTSatz = New Def1MWSTSatzDataTable()
        Me.Tables.Add(Me.tableDef1MWSTSatz)
        Me.tableDef1Zahlbed = New Def1ZahlbedDataTable()
        Me.Tables.Add(Me.tableDef1Zahlbed)
        Me.tableDef1Gueteklassen = New Def1GueteklassenDataTable()
        Me.Tables.Add(Me.tableDef1Gueteklassen)
        Me.tableDef1KlasseHKS = New Def1KlasseHKSDataTable()
        Me.Tables.Add(Me.tableDef1KlasseHKS)
        Me.tableDef1BaKollektiv = New Def1BaKollektivDataTable()
        Me.Tables.Add(Me.tableDef1BaKollektiv)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Partial Public Class Def1BaZuordnungDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1BaZuordnung"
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

        Friend ReadOnly Property BaumartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaumart
            End Get
        End Property

        Friend ReadOnly Property NbLbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNbLb
            End Get
        End Property

        Friend ReadOnly Property KroneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrone
            End Get
        End Property

        Friend ReadOnly Property BDATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBDAT
            End Get
        End Property

        Friend ReadOnly Property HoehenkurveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoehenkurve
            End Get
        End Property

        Friend ReadOnly Property BHDKurveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBHDKurve
            End Get
        End Property

        Friend ReadOnly Property MesszahlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesszahl
            End Get
        End Property

        Friend ReadOnly Property EST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEST1
            End Get
        End Property

        Friend ReadOnly Property EST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEST2
            End Get
        End Property

        Friend ReadOnly Property GewichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht
            End Get
        End Property

        Friend ReadOnly Property mRdmBHDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmRdmBHD
            End Get
        End Property

        Friend ReadOnly Property EHolzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHolz
            End Get
        End Property

        Friend ReadOnly Property FormigkeitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormigkeit
            End Get
        End Property

        Friend ReadOnly Property SchaftformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchaftform
            End Get
        End Property

        Friend ReadOnly Property AufarbeitungZopfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAufarbeitungZopf
            End Get
        End Property

        Friend ReadOnly Property NVDerbholzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNVDerbholz
            End Get
        End Property

        Friend ReadOnly Property AstdurchmesserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAstdurchmesser
            End Get
        End Property

        Friend ReadOnly Property HoehenstufeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoehenstufe
            End Get
        End Property

        Friend ReadOnly Property RindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinde
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Def1BaZuordnungRow
            Get
                Return CType(Me.Rows(index),Def1BaZuordnungRow)
            End Get
        End Property

        Public Event Def1BaZuordnungRowChanging As Def1BaZuordnungRowChangeEventHandler

        Public Event Def1BaZuordnungRowChanged As Def1BaZuordnungRowChangeEventHandler
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Def1BaZuordnungRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Def1BaZuordnungRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Def1BaZuordnungRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Def1BaZuordnungRow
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

    Partial Public Class Def1BaKollektivDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "Def1BaKollektiv"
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

        Friend ReadOnly Property IDKollektivColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDKollektiv
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class
End Class
